''' <summary>
''' Gateway to FwkAccessControllerLogic: option licences.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkAccessControllerLogicGW
    Inherits ServiceGatewayBase

    Public Function HasOptionLicence(ByVal userContext As UserContextData, ByVal subSystemID As String, ByVal optionID As String) As OptionLicenceData
        ' Sends subSystemID and optionID, in that order after the user context, to the server
        ' method HasOptionLicence and casts its answer.
        Return DirectCast(Me.Invoke(userContext, "HasOptionLicence", New Object() {subSystemID, optionID}), OptionLicenceData)
    End Function

End Class

''' <summary>
''' Gateway to FwkHirobaLogic: the cloud portal login of a user.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkHirobaLogicGW
    Inherits ServiceGatewayBase

    Public Function GetLoginSetting(ByVal userContext As UserContextData, ByVal userID As String) As HirobaLoginData
        Return DirectCast(Me.Invoke(userContext, "GetLoginSetting", New Object() {userID}), HirobaLoginData)
    End Function

End Class

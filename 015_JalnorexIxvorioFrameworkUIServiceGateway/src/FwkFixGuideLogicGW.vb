''' <summary>
''' Gateway to FwkFixGuideLogic: the fixed guide texts shown on the screens.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkFixGuideLogicGW
    Inherits ServiceGatewayBase

    Public Function GetGuideData(ByVal userContext As UserContextData, ByVal formID As String) As FixGuideResultData
        Return DirectCast(Me.Invoke(userContext, "GetGuideData", New Object() {formID}), FixGuideResultData)
    End Function

End Class

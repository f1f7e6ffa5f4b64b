''' <summary>
''' Gateway to FwkPersonalInfoLogLogic: the log of the output of personal information.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkPersonalInfoLogLogicGW
    Inherits ServiceGatewayBase

    Public Sub RegistLog(ByVal userContext As UserContextData, ByVal formID As String, ByVal logKbn As Integer, ByVal targetCount As Integer, _
                         ByVal memo1 As String, ByVal memo2 As String)
        Me.Invoke(userContext, "RegistLog", formID, logKbn, targetCount, memo1, memo2)
    End Sub

End Class

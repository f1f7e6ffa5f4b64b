''' <summary>
''' Gateway to FwkUserInfoLogic: settings kept per user.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkUserInfoLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' Whether the user menu of page 00 is kept per user ("1") or per office ("0").
    ''' </summary>
    Public Function GetNkyUserSetteiMenuKbn(ByVal userContext As UserContextData) As String
        Return CStr(Me.Invoke(userContext, "GetNkyUserSetteiMenuKbn"))
    End Function

    Public Sub SetNkyUserSetteiMenuKbn(ByVal userContext As UserContextData, ByVal menuKbn As String)
        Me.Invoke(userContext, "SetNkyUserSetteiMenuKbn", New Object() {menuKbn})
    End Sub

End Class

''' <summary>
''' Gateway to FwkKomonsakiUtilLogic: the client's (komonsaki) fiscal years.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkKomonsakiUtilLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' The user context of the client's previous fiscal year, or Nothing when there is none.
    ''' </summary>
    Public Function GetZennenUserContext(ByVal userContext As UserContextData, ByVal naibuID As Integer, ByVal subSystemID As String) As UserContextData
        Return DirectCast(Me.Invoke(userContext, "GetZennenUserContext", New Object() {naibuID, subSystemID}), UserContextData)
    End Function

End Class

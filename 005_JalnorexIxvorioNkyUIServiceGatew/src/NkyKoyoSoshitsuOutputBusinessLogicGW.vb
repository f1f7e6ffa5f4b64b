' GetData sends the selection info and a from/to pair to the inherited Invoke as the "GetData"
' operation, then DirectCasts the reply to the result type.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKoyoSoshitsuOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData _
                            , ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo _
                            , ByVal shikakuBiFrom As String, ByVal shikakuBiTo As String) _
                                                                                As NkyKoyoSoshitsuOutputResultData
        ' Unlike NkyKoyoShutokuOutputBusinessLogicGW, the range here is two strings, and they go
        ' after the selection info in the array rather than before it.
        Return _
            DirectCast(
                Me.Invoke(userContext, "GetData", New Object() {nkyCommonSelectCustomInfo, shikakuBiFrom, shikakuBiTo}),
                NkyKoyoSoshitsuOutputResultData)
    End Function
End Class

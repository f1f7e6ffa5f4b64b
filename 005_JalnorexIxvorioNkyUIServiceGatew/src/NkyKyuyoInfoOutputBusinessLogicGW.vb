' GetData sends TekiyoYMD as a string, then the selection info, to the inherited Invoke as
' "GetData". It CTypes the reply, so a Nothing reply comes back as Nothing.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data

Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoInfoOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData, ByVal TekiyoYMD As String, _
                            ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo) _
    As NkyKyuyoInfoOutputResultData
        Return CType(Me.Invoke(userContext, "GetData", New Object() {TekiyoYMD, commonSelectCustomInfo}), _
                NkyKyuyoInfoOutputResultData)
    End Function

End Class

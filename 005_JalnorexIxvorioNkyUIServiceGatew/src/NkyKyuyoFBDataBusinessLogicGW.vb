' GetData puts actionKbn, the selection info, Tsuki, Sikyuubi and FurikomiBankID into an array in
' that order. It passes the array to the inherited Invoke as "GetData" and CTypes the reply, with
' Tsuki and Sikyuubi sent as strings.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyKyuyoFBDataBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData, ByVal actionKbn As Integer, _
                        ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo,
                        ByVal Tsuki As String, ByVal Sikyuubi As String, ByVal FurikomiBankID As String) As NkyKyuyoFBDataResultData
        Return CType(Me.Invoke(userContext, "GetData", New Object() {actionKbn, nkyCommonSelectCustomInfo, Tsuki, Sikyuubi, FurikomiBankID}), NkyKyuyoFBDataResultData)
    End Function

End Class

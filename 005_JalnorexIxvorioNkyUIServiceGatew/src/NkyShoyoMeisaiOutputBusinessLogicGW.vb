Imports System
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoMeisaiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

#Region "算定・賞与以外明細表など"
    '各種明細表の取得
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal SubTitle As String, _
                            ByVal Kai As String, _
                            ByVal KobetuSikyubiFrom As String, _
                            ByVal KobetuSikyubiTo As String, _
                            ByVal KoyouKbnID As String, _
                            ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                            ByVal cloudKyuyoOutputKbn As String) As NkyShoyoMeisaiOutputResultData
        ' Eight arguments go by position. KobetuSikyubiFrom and KobetuSikyubiTo are both
        ' Strings, so swapping them compiles without error. cloudKyuyoOutputKbn is a String,
        ' not an Integer like actionKbn.
        Return CType(Me.Invoke(userContext, "GetData", actionKbn, SubTitle, Kai, KobetuSikyubiFrom, KobetuSikyubiTo, KoyouKbnID, CommonSelectCustomInfo, cloudKyuyoOutputKbn), NkyShoyoMeisaiOutputResultData)
    End Function
#End Region

End Class

' Wraps one GetData whose seven trailing arguments are optional and default to Nothing. Every
' argument, omitted or not, is still handed to the inherited Invoke in declaration order, so eight
' values always follow the name.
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
                            Optional ByVal SubTitle As String = Nothing, _
                            Optional ByVal Kai As String = Nothing, _
                            Optional ByVal KobetuSikyubiFrom As String = Nothing, _
                            Optional ByVal KobetuSikyubiTo As String = Nothing, _
                            Optional ByVal KoyouKbnID As String = Nothing, _
                            Optional ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo = Nothing, _
                            Optional ByVal cloudKyuyoOutputKbn As String = Nothing) As NkyShoyoMeisaiOutputResultData
        ' Omitted strings arrive as Nothing rather than as empty strings, unlike the "" defaults
        ' in NkyTankaOutputBusinessLogicGW. The reply is cast to NkyShoyoMeisaiOutputResultData.
        Return CType(Me.Invoke(userContext, "GetData", actionKbn, SubTitle, Kai, KobetuSikyubiFrom, KobetuSikyubiTo, KoyouKbnID, CommonSelectCustomInfo, cloudKyuyoOutputKbn), NkyShoyoMeisaiOutputResultData)
    End Function
#End Region

End Class

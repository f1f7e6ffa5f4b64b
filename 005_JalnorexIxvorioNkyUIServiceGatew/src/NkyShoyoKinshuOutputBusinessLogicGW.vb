' Exposes one GetData that passes the user context and an actionKbn to the inherited Invoke under
' the name "GetData". It casts the reply to NkyShoyoKinshuOutputResultData.
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoKinshuOutputBusinessLogicGW
    Inherits ServiceGatewayBase

#Region "賞与金種表"
    '賞与金種表の取得
    Public Function GetData(ByVal userContext As UserContextData, _
                            ByVal actionKbn As Integer) As NkyShoyoKinshuOutputResultData
        Return CType(Me.Invoke(userContext, "GetData", actionKbn), NkyShoyoKinshuOutputResultData)
    End Function
#End Region

End Class

' Exposes one GetData that passes the user context, an actionKbn, an NkyCommonSelectCustomInfo and
' five strings to the inherited Invoke under the name "GetData". It casts the reply to
' NkyShoyoFurikomiOutputResultData.
Imports System
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoFurikomiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

#Region "賞与振込集計表"
    '集計表の取得
    Public Function GetData(ByVal userContext As UserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                            ByVal Kai As String, _
                            ByVal SikyuubiFrom As String, _
                            ByVal SikyuubiTo As String, _
                            ByVal BankCodeFrom As String, _
                            ByVal BankCodeTo As String) As NkyShoyoFurikomiOutputResultData
        ' Here actionKbn goes ahead of the custom info, unlike NkyShoyoFBDataBusinessLogicGW. Both
        ' From/To pairs are passed unchecked in this order, so an empty or reversed range reaches
        ' Invoke as given.
        Return CType(Me.Invoke(userContext, "GetData", actionKbn, nkyCommonSelectCustomInfo, Kai, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo), NkyShoyoFurikomiOutputResultData)
    End Function
#End Region

End Class

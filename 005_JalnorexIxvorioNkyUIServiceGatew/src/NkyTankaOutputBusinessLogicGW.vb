' Exposes one GetData that sends initMonth and actionKbn, followed by six optional values, to the
' inherited Invoke. It casts the reply to NkyTankaOutputResultData.
Imports System
Imports System.Web.Services

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyTankaOutputBusinessLogicGW
    Inherits ServiceGatewayBase
#Region "賞与単価一覧表など"
    '単価一覧表の取得
    Public Function GetData(ByVal userContext As UserContextData, _
                            ByVal initMonth As String, _
                            ByVal actionKbn As Integer, _
                            Optional ByVal comData As NkyCommonSelectCustomInfo = Nothing, _
                            Optional ByVal kanriId As String = "", _
                            Optional ByVal Tsuki As Integer = 0, _
                            Optional ByVal Tkiyohi As String = "", _
                            Optional ByVal KoyouKbnID As String = "", _
                            Optional ByVal KoyouKbnVal As String = "") _
                            As NkyTankaOutputResultData
        ' Omitted strings go out as empty strings, Tsuki as 0 and comData as Nothing. Invoke
        ' therefore cannot tell an omitted Tsuki from an explicit 0, or an omitted string from a
        ' passed "".
        Return CType(Me.Invoke(userContext, "GetData", initMonth, actionKbn, comData, kanriId, Tsuki, Tkiyohi, KoyouKbnID, KoyouKbnVal), NkyTankaOutputResultData)
    End Function
#End Region

End Class

' Offers two ways to fetch NkyShoyoTodokeResultData through the inherited Invoke. GetData passes
' six values after the name, and GetData2 passes the same six plus a Hashtable. Both send
' actionKbn first and commonInfo after the four strings, so switching between them only means
' adding or dropping paramList.
Imports System
Imports System.Web.Services
Imports System.Collections


Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShoyoTodokeBussinessLogicGW
    Inherits ServiceGatewayBase

#Region "届出書取得"
    '届書の取得
    Public Function GetData(ByVal userContext As UserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal Kai As String, _
                            ByVal ShikyuGetu As String, _
                            ByVal SougakuFlg As String, _
                            ByVal ShiyoBI As String, _
                            ByVal commonInfo As NkyCommonSelectCustomInfo) As NkyShoyoTodokeResultData

        ' No argument is optional here, so callers must supply every string. Each one is passed
        ' unchanged, including Nothing.
        Return CType(Me.Invoke(userContext, _
                               "GetData", _
                               actionKbn, _
                               Kai, _
                               ShikyuGetu, _
                               SougakuFlg, _
                               ShiyoBI, _
                               commonInfo), NkyShoyoTodokeResultData)
    End Function

    '届書の取得(汎用届出書印字対応)
    Public Function GetData2(ByVal userContext As UserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal Kai As String, _
                            ByVal ShikyuGetu As String, _
                            ByVal SougakuFlg As String, _
                            ByVal ShiyoBI As String, _
                            ByVal commonInfo As NkyCommonSelectCustomInfo, _
                            ByVal paramList As Hashtable) As NkyShoyoTodokeResultData

        ' paramList is appended last, after commonInfo, and the name sent is "GetData2". Invoke
        ' therefore receives this as a call distinct from GetData even though the first six values
        ' match.
        Return CType(Me.Invoke(userContext, _
                               "GetData2", _
                               actionKbn, _
                               Kai, _
                               ShikyuGetu, _
                               SougakuFlg, _
                               ShiyoBI, _
                               commonInfo, _
                               paramList), NkyShoyoTodokeResultData)
    End Function

#End Region


End Class

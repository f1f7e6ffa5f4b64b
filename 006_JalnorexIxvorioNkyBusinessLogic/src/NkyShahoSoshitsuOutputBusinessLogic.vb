' Fetches output data by passing the login context, an action kind, common selection info, a
' submission date, a from-to date range and a sort flag to
' NkyShahoSoshitsuOutputResultDac.SelectData. It returns that result as it comes back, and opens
' no connection or transaction itself.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 訂正届
''' </summary>
<ClassVersion("1.0.0")> Public Class NkyShahoSoshitsuOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "Public Method"

    '''<summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ログイン時情報</param>
    ''' <returns>訂正届データ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, _
                           ByVal commonInfo As NkyCommonSelectCustomInfo, ByVal dteTeishutsuBi As String, ByVal dteShikakuBiFrom As String, _
                           ByVal dteShikakuBiTo As String, ByVal sort As Boolean) As NkyShahoSoshitsuOutputResultData
        '内容の抽出
        Dim shahoSoshitsuDac As New NkyShahoSoshitsuOutputResultDac
        ' The date arguments stay strings and are handed on without parsing, and nothing here
        ' catches exceptions from SelectData.
        Dim resultData As New NkyShahoSoshitsuOutputResultData

        '検索の実行
        resultData = shahoSoshitsuDac.SelectData(userContext, actionKbn, commonInfo, _
                                             dteTeishutsuBi, _
                                                 dteShikakuBiFrom, dteShikakuBiTo, sort)

        Return resultData
    End Function

#End Region

End Class

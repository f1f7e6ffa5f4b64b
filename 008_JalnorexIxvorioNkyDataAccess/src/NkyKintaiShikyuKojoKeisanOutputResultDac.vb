' Collects attendance, payment and deduction calculation data for one client into a single result
' object. SelectData creates an empty result and one NkyKintaiShikyuKojoKeisanOutputDac.
' SelectDataEach then walks the table names given in paramList. For each recognised name, it runs
' the matching query on that sub-DAC and merges the rows into the matching table of the result.
' Every query receives the same office ID and client internal ID from the user context, along with
' the TekiyoYMD date string, the shared filter object and the sub-system version.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
''' <summary>
''' 勤怠集計・支給集計・控除集計対象者抽出Dac
''' </summary>
<Framework.Library.Attribute.ClassVersion("1.0.32")> _
Public Class NkyKintaiShikyuKojoKeisanOutputResultDac
    Inherits DacBase

#Region "定数"
    ''' <summary>
    ''' テーブルＩＤ
    ''' </summary>
    Private Const TABLEID As String = "1"
#End Region


#Region "メソッド"

#Region "SELECT"
    ''' <summary>
    ''' Returns a result holding only the tables named in paramList's values, so an empty paramList
    ''' gives an empty result. A new sub-DAC is created for each call and handed to SelectDataEach,
    ''' which fills resultData in place.
    ''' </summary>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal paramList As Hashtable) As NkyKintaiShikyuKojoKeisanOutputResultData
        Dim resultData As New NkyKintaiShikyuKojoKeisanOutputResultData

        SelectDataEach(resultData, New NkyKintaiShikyuKojoKeisanOutputDac(), userContext, TekiyoYMD, commonSelectCustomInfo, paramList)
        Return resultData
    End Function
    ''' <summary>
    ''' サブDAC実行用
    ''' </summary>
    ''' <param name="resultData">結果データクラス</param>
    ''' <param name="dac">実行するDAC</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKintaiShikyuKojoKeisanOutputResultData, ByVal dac As NkyKintaiShikyuKojoKeisanOutputDac, ByVal userContext As NkyUserContextData, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal paramList As Hashtable)
        Dim strDatatable As String
        ' Only the values of paramList are read; its keys play no part. Hashtable enumeration
        ' order is unspecified, but each case writes to its own table, so the order does not
        ' change the result.
        For Each strDatatable In paramList.Values
            ' A value that matches no case is skipped without error. A value that appears under
            ' two keys runs its query twice and merges both results into the same table.
            Select Case strDatatable
                Case "KintaiInfoTbl" '勤怠情報テーブル
                    ' The two empty arguments leave the optional connection and transaction unset.
                    ' The same office ID, client ID, date, filter and version are passed to every
                    ' query below.
                    resultData.KintaiInfoData.Merge(dac.SelectKintaiInfoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "KintaiKeisanTbl" '勤怠計算テーブル
                    resultData.KintaiKeisanData.Merge(dac.SelectKintaiKeisanData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "ShikyuInfoTbl" '支給情報テーブル
                    resultData.ShikyuInfoData.Merge(dac.SelectShikyuInfoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "ShikyuKeisanTbl" '支給計算テーブル
                    resultData.ShikyuKeisanData.Merge(dac.SelectShikyuKeisanData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "ShikyuKeisanHyoTbl" '支給計算表テーブル
                    resultData.ShikyuKeisanHyoData.Merge(dac.SelectShikyuKeisanHyoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "ShikyuKeisanUchiwakeTbl" '支給計算内訳テーブル
                    resultData.ShikyuKeisanUchiwakeData.Merge(dac.SelectShikyuKeisanUchiwakeData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "KojoInfoTbl" '控除情報テーブル
                    resultData.KojoInfoData.Merge(dac.SelectKojoInfoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "KojoKeisanTbl" '控除計算テーブル
                    resultData.KojoKeisanData.Merge(dac.SelectKojoKeisanData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
                Case "KojoKeisanUchiwakeTbl" '控除計算内訳テーブル
                    resultData.KojoKeisanUchiwakeData.Merge(dac.SelectKojoKeisanUchiwakeData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, commonSelectCustomInfo, , , userContext.SubSystemVersion))
            End Select
        Next

    End Sub
#End Region
#End Region

End Class

' Loads the data a job-title screen needs and saves its edited job-title history in one
' transaction. SelectData fills NkyYakushokuResultData from three sources: item-guide data, the
' job-title history valid on the user's business date, and an employee count. Each dac is reached
' through its TypeDataSetId, so its rows merge into the matching dataset of the result.
' DeleteInsertData opens its own connection, replaces the history rows covering the business date,
' then updates employee records for the changed job-title IDs, and commits only if both steps
' succeed.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient

''' <summary>
''' 職種 取得結果データアクセス
''' </summary>
<ClassVersion("1.1.0")> _
Public Class NkyYakushokuResultDac
    Inherits DacBase
#Region "定数定義"
    ''' <summary>
    ''' フォーマット文字列（年月日）
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
#End Region
#Region "鍵マスタ取得処理"
    ''' <summary>
    ''' データの取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyYakushokuResultData
        Try
            '戻り値
            Dim dreRet As New NkyYakushokuResultData

            '汎用(項目ガイド用)データの取得
            SelectDataEach(dreRet, New CmmKomokuGuideDac, userContext)

            '職種履歴データの取得
            SelectDataEachHistory(dreRet, New NkyYakushokuHistoryDac, userContext)

            'センター用社員数のSQL実行
            dreRet.ShainCount = New NkyShainInfoDac().SelectShainCountInfo(userContext.JimushoID, _
                                                                           userContext.Komonsaki.NaibuID)

            Return dreRet
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' 履歴なしデータの取得処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyYakushokuResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)
        ' No business date is passed, so the guide data is read without a period filter. Merge
        ' adds the returned rows into the dataset that FindDataset returns for this dac's ID.
        With userContext
            resultData.FindDataset(dac.TypeDataSetId) _
                .Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub
    ''' <summary>
    ''' 履歴ありデータの取得処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyYakushokuResultData, _
                               ByVal dac As INkyHistoryDac, _
                               ByVal userContext As NkyUserContextData)
        ' Only history rows whose period contains the business date are merged, formatted
        ' yyyyMMdd, so the result holds the job-title settings in force on that day.
        With userContext
            resultData.FindDataset(dac.TypeDataSetId) _
                .Merge(dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), , , .SubSystemVersion))
        End With
    End Sub
#End Region
#Region "職種履歴データの削除登録処理"
    ''' <summary>
    ''' データの削除登録
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="nkyYakushokuInfoResult">NKY職種情報取得データ</param>
    ''' <returns>NKY汎用職種フィルタデータ</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
                               ByVal nkyYakushokuInfoResult As NkyYakushokuResultData) As INkyDac
        Dim con As SqlConnection
        Try
            'コネクションの生成
            con = Connection.Create("Pap05DB")
            'コネクションのオープン
            con.Open()
            'トランザクションの開始
            Dim trans As SqlTransaction = con.BeginTransaction
            ' The history rewrite and the employee update run on the same connection and
            ' transaction, so a failure in either rolls back both.
            Try
                '職種履歴テーブルに対する処理
                DeleteInsertDataEach(nkyYakushokuInfoResult, New NkyYakushokuHistoryDac, userContext, con, trans)
                '社員情報の年齢自動連動対象区分を更新
                Dim acNkyShainInfo As New NkyShainInfoDac
                With userContext
                    ' ChangeYakusyokuIDList carries the job-title IDs to act on. This update runs
                    ' after the history rewrite, inside the same transaction.
                    acNkyShainInfo.UpdateNenchoRendoTaishoKbnByYakushokuID(.JimushoID, .Komonsaki.NaibuID, nkyYakushokuInfoResult.ChangeYakusyokuIDList, con, trans, .SubSystemVersion, .User.UserID)
                End With

                'コミット
                trans.Commit()

            Catch ex As Exception
                'ロールバック
                trans.Rollback()
                ' After the rollback the exception is rethrown, so callers see the failure and
                ' nothing from either step is kept.
                Throw ex
            Finally
                ' The connection is closed here on both commit and failure; the outer Finally then
                ' disposes it.
                If con IsNot Nothing Then
                    'コネクションのクローズ
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function
    ''' <summary>
    ''' データの削除登録項目毎の処理
    ''' </summary>
    ''' <param name="resultData">結果データ</param>
    ''' <param name="dac">職種履歴DAC</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyYakushokuResultData, _
                                     ByVal dac As INkyHistoryDac, _
                                     ByVal userContext As NkyUserContextData, _
                                     ByVal con As SqlConnection, _
                                     ByVal trans As SqlTransaction)
        Dim ds As DataSet
        '新規データ以外の場合処理する
        ds = resultData.FindDataset(dac.TypeDataSetId)
        ' When the result holds no dataset for this dac's ID, the table is left untouched.
        ' Otherwise the delete runs first, so the inserted rows do not sit beside the old rows for
        ' the same date.
        If Not ds Is Nothing Then
            'データの削除挿入
            With userContext
                '削除
                dac.DeleteInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), con, trans, .SubSystemVersion)
                '登録
                dac.InsertInfo(ds, con, trans, .SubSystemVersion, .User.UserID)
            End With
        End If
    End Sub

#End Region

End Class

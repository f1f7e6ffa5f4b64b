' Loads and saves a group of rate and standard-remuneration master tables for one office and
' internal ID. Each table is held in a single NkyZeiritsuInfoResultData under its DAC's
' TypeDataSetId. SelectData walks each history master forward from the client's start
' business-year date until it reaches a period ending 99999999 or runs out of periods.
' DeleteInsertData writes the same masters back inside one transaction, deleting from each
' period's start date and then reinserting. userContext.Komonsaki.FromJigyoNendo acts as a shared
' date argument: the helpers overwrite it while they work and put back the saved value, so the
' final employment insurance call sees the original date.
imports Jalnorex.Ixvorio.Framework.DataAccess
imports Jalnorex.Ixvorio.Nky.Data
imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
'''  マスター（数）データアクセスクラス
''' </summary>
''' <remarks>
''' DBテーブル情報
''' </remarks>
<ClassVersion("12.1.0")> _
Public Class NkyZeiritsuInfoResultDac
    Inherits DacBase

    ''' <summary>
    ''' Gives the eight-digit date string the history DACs take as StartYmd, e.g. April 1, 2020
    ''' becomes "20200401".
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' データを選択する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyZeiritsuInfoResultData

        Try
            'データ取得
            Dim result As New NkyZeiritsuInfoResultData

            '開始事業年度の別テーブル用の変数
            Dim FromJigyoNendo As Date = userContext.Komonsaki.FromJigyoNendo
            ' Each call fills its DAC's dataset with the latest period reachable from the client's
            ' start date; dbName must be the table in that dataset whose EndYmd column is read.
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenTokureiKisoHistoryDac, userContext, "M_NkyKyuyoGensenTokureiKiso")
            SelectDataEachHistoryRecent(result, New NkyTsukinKbnHistoryDac, userContext, "M_NkyTsukinKbn")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenTokurei2HistoryDac, userContext, "M_NkyKyuyoGensenTokurei2")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenOtsuranKojoHistoryDac, userContext, "M_NkyKyuyoGensenOtsuranKojo")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenTokurei3HistoryDac, userContext, "M_NkyKyuyoGensenTokurei3")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenOtsuranHistoryDac, userContext, "M_NkyKyuyoGensenOtsuran")
            SelectDataEachHistoryRecent(result, New NkyShoyoGensenKouranHistoryDac, userContext, "M_NkyShoyoGensenKouran")
            SelectDataEachHistoryRecent(result, New NkyShoyoGensenOtsuranHistoryDac, userContext, "M_NkyShoyoGensenOtsuran")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenOtsuranBetsuHistoryDac, userContext, "M_NkyKyuyoGensenOtsuranBetsu")
            SelectDataEachHistoryRecent(result, New NkyKyuyoGensenTokurei1HistoryDac, userContext, "M_NkyKyuyoGensenTokurei1")
            SelectDataEachHistoryRecent(result, New NkyCommonRyoritsuHistoryDac, userContext, "M_NkyCommonRyoritsu")
            SelectDataEachHistoryRecent(result, New NkyHyojunHoushuKounenHistoryDac, userContext, "M_NkyHyojunHoushuKounen")
            SelectDataEachHistoryRecent(result, New NkyHyojunHoushuKenpoHistoryDac, userContext, "M_NkyHyojunHoushuKenpo")
            ' Resets the shared date so the employment insurance query below uses the client's
            ' original start date.
            userContext.Komonsaki.FromJigyoNendo = FromJigyoNendo

            ' Employment insurance rates are read for the single period keyed by the original
            ' date, with no walk forward to later periods.
            Call SelectDataEachHistory(result, New NkyKoyouRyoritsuHistoryDac(), userContext)
            Return result

        Catch ex As Exception
            'エラー処理
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 各マスターの検索処理
    ''' </summary>
    ''' <param name="resultData">結果セット</param>
    ''' <param name="dac">コードのマスタ情報を取得するデータアクセスクラス</param>
    ''' <param name="userContext">ユーザコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyZeiritsuInfoResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)
        ' Merges the DAC's rows for the office and internal ID into the result's dataset with the
        ' same TypeDataSetId; no connection or transaction is passed.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID,Nothing,Nothing, userContext.SubSystemVersion))
    End Sub

    Private Sub SelectDataEachHistory(ByVal resultData As NkyZeiritsuInfoResultData, _
                                      ByVal dac As INkyHistoryDac, _
                                      ByVal userContext As NkyUserContextData)

        ' Reads one period keyed by the current FromJigyoNendo in yyyyMMdd form and merges it into
        ' the dataset matching the DAC's TypeDataSetId.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID,Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' データを追加する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
                                     ByVal resultData As NkyZeiritsuInfoResultData) As INkyDac

        'コネクション作成
        Dim cn As SqlClient.SqlConnection = Nothing

        Dim dac As INkyDac
        Try
            ' Every write below shares this connection and one transaction, so the masters are
            ' replaced together or, after a failure, rolled back together.
            cn = Connection.Create("Pap05DB")
            cn.Open()

            Dim trans As SqlClient.SqlTransaction = cn.BeginTransaction()
            '開始事業年度の別テーブル用の変数
            Dim FromJigyoNendo As Date = userContext.Komonsaki.FromJigyoNendo
            Try
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenTokureiKisoHistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenTokureiKiso")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyTsukinKbnHistoryDac, userContext, cn, trans, "M_NkyTsukinKbn")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenTokurei2HistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenTokurei2")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenOtsuranKojoHistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenOtsuranKojo")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenTokurei3HistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenTokurei3")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenOtsuranHistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenOtsuran")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyShoyoGensenKouranHistoryDac, userContext, cn, trans, "M_NkyShoyoGensenKouran")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyShoyoGensenOtsuranHistoryDac, userContext, cn, trans, "M_NkyShoyoGensenOtsuran")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenOtsuranBetsuHistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenOtsuranBetsu")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyKyuyoGensenTokurei1HistoryDac, userContext, cn, trans, "M_NkyKyuyoGensenTokurei1")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyCommonRyoritsuHistoryDac, userContext, cn, trans, "M_NkyCommonRyoritsu")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyHyojunHoushuKounenHistoryDac, userContext, cn, trans, "M_NkyHyojunHoushuKounen")
                DeleteInsertDataEachHistoryRecent(resultData, New NkyHyojunHoushuKenpoHistoryDac, userContext, cn, trans, "M_NkyHyojunHoushuKenpo")
                userContext.Komonsaki.FromJigyoNendo = FromJigyoNendo

                Call DeleteInsertDataEachHistory(resultData, New NkyKoyouRyoritsuHistoryDac(), userContext, cn, trans)

                'コミット
                trans.Commit()
            Catch tex As Exception
                ' Undoes the deletes and inserts already run for earlier masters, then rethrows
                ' the exception to the caller.
                trans.Rollback()
                'エラー処理
                Throw tex
            Finally
                If cn Is Nothing = False Then
                    cn.Close()
                End If
            End Try
        Catch sex As SqlClient.SqlException
            Throw sex
        Finally
            ' Disposal sits in the outer Finally, so it also runs when opening the connection or
            ' beginning the transaction fails.
            If cn Is Nothing = False Then
                cn.Dispose()
            End If
        End Try
        Return dac
    End Function

    ''' <summary>
    ''' 各マスターの登録処理
    ''' </summary>
    ''' <param name="resultData">結果セット</param>
    ''' <param name="dac">コードのマスタ情報を取得するデータアクセスクラス</param>
    ''' <param name="userContext">ユーザコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyZeiritsuInfoResultData, _
                                     ByVal dac As INkyDac, _
                                     ByVal userContext As NkyUserContextData, _
                                     ByVal con As SqlClient.SqlConnection, _
                                     ByVal trans As SqlClient.SqlTransaction)
        ' A dataset absent from the result skips this master; otherwise DeleteInfo for the office
        ' and internal ID runs before InsertInfo, both on the caller's connection and transaction.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If ds Is Nothing = False Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    Private Sub DeleteInsertDataEachHistory(ByVal resultData As NkyZeiritsuInfoResultData, _
                                            ByVal dac As INkyHistoryDac, _
                                            ByVal userContext As NkyUserContextData, _
                                            ByVal con As SqlClient.SqlConnection, _
                                            ByVal trans As SqlClient.SqlTransaction)

        ' Same delete-then-insert as the non-history case, but the delete is keyed by the current
        ' FromJigyoNendo as StartYmd.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If ds Is Nothing = False Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

    ''' <summary>
    '''各マスターの検索処理（取れなくなった時点の開始年月日で再度検索をかけ、直近のデータを取得する）
    ''' </summary>
    ''' <param name="resultData">結果セット</param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistoryRecent(ByVal resultData As NkyZeiritsuInfoResultData, _
                                            ByVal dac As INkyHistoryDac, _
                                            ByVal userContext As NkyUserContextData, _
                                            ByVal dbName As String)
        Dim selectDs As DataSet
        Dim prevTable As DataTable = Nothing
        Dim FromJigyoNendo As Date = userContext.Komonsaki.FromJigyoNendo
        ' The dataset must exist and contain a table named dbName; DataTableCollection returns
        ' Nothing for an unknown name, so the Rows access below would throw.
        selectDs = resultData.FindDataset(dac.TypeDataSetId)

        ' Walks periods forward. Example: a start of 2020-04-01 returns a row ending 20210331, so
        ' the next query starts 2021-04-01; if that returns a row ending 99999999, that row is
        ' kept.
        Do
            selectDs.Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
            ' Only the first row's EndYmd decides whether to stop or move on.
            If selectDs.Tables(dbName).Rows.Count > 0 Then
                If CStr(selectDs.Tables(dbName).Rows(0)("EndYmd")) = "99999999" Then
                    ' Each exit restores the caller's date, so the walk leaves no trace on
                    ' userContext.
                    userContext.Komonsaki.FromJigyoNendo = FromJigyoNendo
                    Exit Do
                Else
                    Dim endYmd As String = selectDs.Tables(dbName).Rows(0)("EndYmd")
                    ' Rebuilds the yyyyMMdd end as a slash-separated date and adds one day, e.g.
                    ' "20210331" becomes 2021-04-01, the start of the next period.
                    userContext.Komonsaki.FromJigyoNendo = CDate(endYmd.Substring(0, 4) & "/" & endYmd.Substring(4, 2) & "/" & endYmd.Substring(6, 2)).AddDays(1)
                    ' Keeps a copy in case the next query is empty; clearing the table stops rows
                    ' from two periods mixing after the next Merge.
                    prevTable = selectDs.Tables(dbName).Copy()
                    selectDs.Tables(dbName).Clear()
                End If
            Else
                ' If a later query finds nothing, the rows of the last period found are put back.
                If prevTable Is Nothing = False Then
                    selectDs.Tables(dbName).Merge(prevTable)
                End If
                userContext.Komonsaki.FromJigyoNendo = FromJigyoNendo
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' 各マスターの登録処理(履歴有り、取れなくなった時点の開始年月で登録する)
    ''' </summary>
    ''' <param name="resultData">結果セット</param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEachHistoryRecent(ByVal resultData As NkyZeiritsuInfoResultData, _
                                            ByVal dac As INkyHistoryDac, _
                                            ByVal userContext As NkyUserContextData, _
                                            ByVal con As SqlClient.SqlConnection, _
                                            ByVal trans As SqlClient.SqlTransaction, _
                                            ByVal dbName As String)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If ds Is Nothing = False Then
            Dim FromJigyoNendo As Date = userContext.Komonsaki.FromJigyoNendo
            ' The first row's StartYmd, which belongs to the latest period the loader found,
            ' becomes the delete key, so that is the period being replaced.
            If ds.Tables(dbName).Rows.Count > 0 Then
                Dim startYmd As String = ds.Tables(dbName).Rows(0)("StartYmd")
                ' A "00000000" or blank start leaves the client's date as the key; e.g. "20210401"
                ' makes DeleteInfo receive "20210401".
                If startYmd <> "00000000" AndAlso startYmd <> Nothing Then
                    userContext.Komonsaki.FromJigyoNendo = CDate(startYmd.Substring(0, 4) & "/" & startYmd.Substring(4, 2) & "/" & startYmd.Substring(6, 2))
                End If
            End If
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
            ' Restores the date so the next master starts from the client's original value.
            userContext.Komonsaki.FromJigyoNendo = FromJigyoNendo
        End If

    End Sub

End Class

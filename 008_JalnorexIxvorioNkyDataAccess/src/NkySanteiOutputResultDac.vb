' Loads and saves the data behind the social-insurance calculation output result screen. It hands
' the work to per-table DAC objects and gathers their DataSets in one NkySanteiOutputResultData.
' SelectData picks a fixed list of DACs by actionKbn and merges each result into the matching
' DataSet inside the result object. History DACs also receive the business date formatted as
' yyyyMMdd. DeleteInsertData uses one connection and one transaction to delete and re-insert rows
' for four DACs, and commits only when all four succeed.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' 社保算定出力結果画面用データDacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("12.1.0")> _
Public Class NkySanteiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' 指定された条件に該当する社保算定出力結果画面用データのデータをクラス化して取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>社保算定出力結果画面用データデータクラス</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, actionKbn As Integer) As NkySanteiOutputResultData

        ' Only actionKbn 1 and 2 load anything. Any other value returns the result object just as
        ' it was constructed, without a database call.
        Try
            Dim resultData As New NkySanteiOutputResultData()

            Select Case actionKbn
                Case 1
                    'データをテーブルごとに取得
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac(), userContext)
                    SelectDataEachHistory(resultData, New NkyBasicInfoHistoryDac(), userContext)
                    SelectDataEachHistory(resultData, New NkyJigyoshoHistoryDac(), userContext)
                    SelectDataEach(resultData, New NkyKyuyoShikyubiDac(), userContext)
                    SelectDataEachHistory(resultData, New NkyHokenHistoryDac(), userContext)

                ' Case 2 loads the output-style, insurance and office histories plus the
                ' CmmKomonsakiInfo, calculation input, employee and employee-insurance tables.
                ' This covers all four tables that DeleteInsertData writes back.
                Case 2
                    ' 出力データバージョン履歴データ条件設定Dac取得
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac(), userContext)
                    ' 保険情報履歴条件設定Dac取得
                    SelectDataEachHistory(resultData, New NkyHokenHistoryDac(), userContext)
                    ' 事業所履歴条件設定Dac取得
                    SelectDataEachHistory(resultData, New NkyJigyoshoHistoryDac(), userContext)
                    ' 提出先情報Dac取得
                    SelectDataEach(resultData, New CmmKomonsakiInfoDac(), userContext)
                    ' 社保算定入力情報Dac取得
                    SelectDataEach(resultData, New NkyShahoSanteiDac(), userContext)
                    ' 社員情報Dac取得
                    SelectDataEach(resultData, New NkyShainInfoDac(), userContext)
                    ' 社員保険情報Dac取得
                    SelectDataEach(resultData, New NkyShainHokenDac(), userContext)
            End Select

            Return resultData

        Catch ex As Exception
            '例外が発生した場合
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 社保算定出力結果画面用データをテーブルごとに取得する
    ''' </summary>
    ''' <param name="resultData">取得結果データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkySanteiOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' テーブルごとにデータを取得する
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                                       Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 社保算定出力結果画面用データをテーブルごとに履歴を考慮して取得する
    ''' </summary>
    ''' <param name="resultData">取得結果データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkySanteiOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' テーブルごとにデータを取得する
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                                       userContext.GyomuDate.ToString("yyyyMMdd"), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' クラスに格納された入力項目データを[削除→追加]する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <param name="nkySanteiOutputResultData">入力項目データデータクラス</param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal nkySanteiOutputResultData As NkySanteiOutputResultData) As INkyDac

        ' The outer handler catches only SqlException and rethrows it, so every exception reaches
        ' the caller.
        Try
            ' All four tables are written through this one connection, so a single transaction
            ' covers every delete and insert.
            Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")

                con.Open()

                Dim trans As SqlClient.SqlTransaction = con.BeginTransaction()

                Try
                    'データをテーブルごとに更新
                    DeleteInsertDataEachHistory(nkySanteiOutputResultData, New NkyOutputStyleHistoryDac(), userContext, con, trans)
                    DeleteInsertDataEachHistory(nkySanteiOutputResultData, New NkyHokenHistoryDac(), userContext, con, trans)

                    DeleteInsertDataEach(nkySanteiOutputResultData, New CmmKomonsakiInfoDac(), userContext, con, trans)
                    DeleteInsertDataEach(nkySanteiOutputResultData, New NkyShahoSanteiDac(), userContext, con, trans)

                    'ここまで来たらコミット
                    trans.Commit()
                Catch ex As Exception
                    'エラーならRollback
                    trans.Rollback()

                    ' Rollback undoes every delete and insert made so far in any of the four
                    ' tables before the exception is passed on.
                    Throw ex
                Finally
                    ' This close runs on both success and failure, and the Using block then
                    ' disposes the connection.
                    If con IsNot Nothing Then
                        con.Close()
                    End If
                End Try
            End Using

            ' Nothing is returned after a successful commit; a failure shows up only as an
            ' exception.
            Return Nothing

        Catch ex As SqlException
            '例外が発生した場合
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 社保算定入力項目データをテーブルごとに[削除→追加]する
    ''' </summary>
    ''' <param name="resultData">入力項目データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkySanteiOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' FindDataset yields the DataSet registered under the DAC's TypeDataSetId. When it is
        ' Nothing, this table and its stored rows are left untouched.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' テーブルごとにデータを更新する
        If ds Is Nothing = False Then
            'Where条件無で削除
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            ' The delete runs first, inside the same transaction, so the inserted rows replace the
            ' rows of this office and internal ID instead of adding to them. InsertInfo also gets
            ' the data version and the user ID.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 社保算定入力項目データをテーブルごとに履歴を考慮して[削除→追加]する
    ''' </summary>
    ''' <param name="resultData">入力項目データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEachHistory(ByVal resultData As NkySanteiOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        ' This works like DeleteInsertDataEach, except that DeleteInfo also receives
        ' JigyoStartYmd, so that date helps decide which history rows are removed.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' テーブルごとにデータを更新する
        If ds Is Nothing = False Then
            'Where条件で対象データを削除
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

        End If
    End Sub


End Class

' Loads and saves the data behind a payroll input sheet. The read methods fill one
' NkyKyuyoInputSheetResultData by calling several table DACs and storing each returned DataSet in
' a property of the result. Where a helper loads the data, the DAC's TypeDataSetId picks that
' property. DeleteInsertData goes the other way: it opens one connection and one transaction, then
' replaces the detail and history tables from the sets held in the result object. It also updates
' the lock flag and the employee tables, and commits only if every step succeeds. Database
' failures are rethrown as Pap05DBException, so callers mostly handle one exception type.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与入力データの登録/読込DACクラス
''' </summary>
<ClassVersion("1.5.1")> _
Public Class NkyKyuyoInputSheetResultDac
    Inherits DacBase

#Region "公開メソッド"

    ''' <summary>
    ''' 給与データの基本情報を取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <returns>基本情報(取得した値のない項目については新しいインスタンスを作成して設定する。)</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyKyuyoInputSheetResultData

        ' Any exception from the eight loads is caught below and rethrown wrapped, so a partly
        ' filled result is never returned. That includes an InvalidCastException from a
        ' typed-DataSet cast in SelectDataEach.
        Try
            Dim result As New NkyKyuyoInputSheetResultData

            '給与計算のための従業員データ取得
            SelectDataEach(result, New NkyBasicInfoHistoryDac, userContext)
            ' Each call binds at compile time to the INkyHistoryDac or INkyDac overload of
            ' SelectDataEach, depending on which interface the DAC type converts to. Only the
            ' history overload passes JigyoStartYmd.
            SelectDataEach(result, New NkyKyuyoShikyubiHistoryDac, userContext)
            SelectDataEach(result, New NkyKoyouKbnHistoryDac, userContext)
            SelectDataEach(result, New NkyJigyoshoHistoryDac, userContext)
            SelectDataEach(result, New NkyBukaHistoryDac, userContext)
            SelectDataEach(result, New NkyShainInfoHistoryDac, userContext)
            SelectDataEach(result, New NkyRyoritsuDac, userContext)
            ' No call here reads what an earlier one stored, so the order only decides which load
            ' fails first; a failure stops the remaining loads.
            SelectDataEach(result, New NkyKyuyoMeisaiDac, userContext)

            ' Properties whose DAC was not called, or whose id matched no Case, keep the value
            ' given by the NkyKyuyoInputSheetResultData constructor.
            Return result
        Catch ex As Exception
            'DBアクセス時にエラーがあればDBExceptionにつめて返す
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' Reads one history table for the office (JimushoID), the client (Komonsaki.NaibuID) and the
    ''' business start date. The returned DataSet is cast to the typed DataSet of the property named
    ''' by dac.TypeDataSetId, so a DAC that returns another DataSet type throws
    ''' InvalidCastException. An id with no Case here, such as NkyKyuyoMeisaiData or
    ''' NkyRyoritsuData, is read and then discarded.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        Dim ds As DataSet = dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            userContext.JigyoStartYmd, _
            Nothing, _
            Nothing, _
             userContext.SubSystemVersion)

        Select Case dac.TypeDataSetId
            Case "NkyBasicInfoData"
                resultData.NkyBasicInfoData = CType(ds, NkyBasicInfoData)
            Case "NkyKyuyoShikyubiData"
                resultData.NkyKyuyoShikyubiData = CType(ds, NkyKyuyoShikyubiData)
            Case "NkyKoyouKbnData"
                resultData.NkyKoyouKbnData = CType(ds, NkyKoyouKbnData)
            Case "NkyJigyoshoData"
                resultData.NkyJigyoshoData = CType(ds, NkyJigyoshoData)
            Case "NkyBukaData"
                resultData.NkyBukaData = CType(ds, NkyBukaData)
            Case "NkyShainInfoData"
                resultData.NkyShainInfoData = CType(ds, NkyShainInfoData)
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern for DACs handled through INkyDac: no business start date is passed, and only
    ''' the NkyKyuyoMeisaiData and NkyRyoritsuData ids are stored. Any other id is read and dropped.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        Dim ds As DataSet = dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Nothing, _
            Nothing, _
             userContext.SubSystemVersion)

        Select Case dac.TypeDataSetId
            Case "NkyKyuyoMeisaiData"
                resultData.NkyKyuyoMeisaiData = CType(ds, NkyKyuyoMeisaiData)
            Case "NkyRyoritsuData"
                ' Stored as the plain DataSet with no cast, so whatever DataSet type the DAC
                ' returns is accepted here.
                resultData.NkyRyoritsuData = ds
        End Select
    End Sub

    ''' <summary>
    ''' 給与明細情報を選択する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="params">パラメータ</param>
    ''' <returns>給与明細情報</returns>
    Public Function SelectMesaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyInputSheetParametersData) As NkyKyuyoInputSheetResultData
        ' Builds the detail view of the input sheet. The title table is rebuilt into a fixed set
        ' of layout slots, then the detail rows and the lists from SelectTaishokuListData and
        ' SelectNyushaMaeListData are read, all filtered by params.
        Try
            Dim result As New NkyKyuyoInputSheetResultData
            Dim dac As New NkyKyuyoInputSheetDac()

            ' Title rows are selected by params.Shikyubi and params.KoyouKbnID for the current
            ' office and client.
            Dim titleDs As DataSet = dac.SelectTitleData( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                params.Shikyubi, _
                params.KoyouKbnID, _
                Nothing, _
                Nothing, _
                userContext.SubSystemVersion)


            ' An empty query result is passed through unchanged, so the fixed slots below are only
            ' built when at least one title row exists. Callers must cope with an empty title
            ' table.
            If titleDs.Tables(0).Rows.Count = 0 Then
                result.NkyTitleData = titleDs
            Else
                ' DataTable.Clone copies the columns and constraints but no rows, so the loops
                ' below alone decide which rows the new table holds and in what order.
                result.NkyTitleData = New DataSet
                result.NkyTitleData.Tables.Add(titleDs.Tables(0).Clone)

                Dim row As DataRow
                Dim findRows() As DataRow

                '項目表示位置が101～136(列1)のループ
                For i As Integer = 101 To 136
                    ' For each slot the first row whose KoumokuLayoutID equals the slot is copied
                    ' in; otherwise a placeholder is added. For example, if only 101 and 103 are
                    ' stored, the table begins 101 (copied), 102 (placeholder), 103 (copied), 104
                    ' (placeholder). Further rows with the same id are ignored, and ids outside
                    ' the four ranges never reach the result.
                    findRows = titleDs.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", i))
                    ' A placeholder fills columns 0 to 2 with the office id, the client id and the
                    ' slot number, and sets columns 3 to 5 to DBNull. This relies on the table's
                    ' first six columns being in that order; any further columns take their column
                    ' defaults.
                    If findRows.Length = 0 Then
                        row = result.NkyTitleData.Tables(0).NewRow
                        row.Item(0) = userContext.JimushoID
                        row.Item(1) = userContext.Komonsaki.NaibuID
                        row.Item(2) = i
                        row.Item(3) = DBNull.Value
                        row.Item(4) = DBNull.Value
                        row.Item(5) = DBNull.Value
                        result.NkyTitleData.Tables(0).Rows.Add(row)
                    Else
                        ' ImportRow copies both the values and the RowState, so copied rows keep
                        ' their state from the query, while placeholders are in the Added state.
                        result.NkyTitleData.Tables(0).ImportRow(findRows(0))
                    End If
                Next

                '項目表示位置が201～223(列2)のループ
                For i As Integer = 201 To 223
                    ' Second range, filled the same way as the first.
                    findRows = titleDs.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", i))
                    If findRows.Length = 0 Then
                        row = result.NkyTitleData.Tables(0).NewRow
                        row.Item(0) = userContext.JimushoID
                        row.Item(1) = userContext.Komonsaki.NaibuID
                        row.Item(2) = i
                        row.Item(3) = DBNull.Value
                        row.Item(4) = DBNull.Value
                        row.Item(5) = DBNull.Value
                        result.NkyTitleData.Tables(0).Rows.Add(row)
                    Else
                        result.NkyTitleData.Tables(0).ImportRow(findRows(0))
                    End If
                Next

                '項目表示位置が301～329(列3)のループ
                For i As Integer = 301 To 329
                    ' Third range, filled the same way.
                    findRows = titleDs.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", i))
                    If findRows.Length = 0 Then
                        row = result.NkyTitleData.Tables(0).NewRow
                        row.Item(0) = userContext.JimushoID
                        row.Item(1) = userContext.Komonsaki.NaibuID
                        row.Item(2) = i
                        row.Item(3) = DBNull.Value
                        row.Item(4) = DBNull.Value
                        row.Item(5) = DBNull.Value
                        result.NkyTitleData.Tables(0).Rows.Add(row)
                    Else
                        result.NkyTitleData.Tables(0).ImportRow(findRows(0))
                    End If
                Next

                '項目表示位置が401～402(バツボタン)のループ
                For i As Integer = 401 To 402
                    ' Last range, slots 401 and 402. Across all four loops the rebuilt table holds
                    ' exactly 36 + 23 + 29 + 2 = 90 rows, one per slot, in ascending slot order.
                    findRows = titleDs.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", i))
                    If findRows.Length = 0 Then
                        row = result.NkyTitleData.Tables(0).NewRow
                        row.Item(0) = userContext.JimushoID
                        row.Item(1) = userContext.Komonsaki.NaibuID
                        row.Item(2) = i
                        row.Item(3) = DBNull.Value
                        row.Item(4) = DBNull.Value
                        row.Item(5) = DBNull.Value
                        result.NkyTitleData.Tables(0).Rows.Add(row)
                    Else
                        result.NkyTitleData.Tables(0).ImportRow(findRows(0))
                    End If
                Next
            End If

            ' The remaining three reads use the same office, client, params and business start
            ' date, so the detail rows and both lists describe the same selection.
            result.NkyInputSheetData = dac.SelectMeisaiData( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                params, _
                userContext.JigyoStartYmd, _
                Nothing, _
                Nothing, _
                userContext.SubSystemVersion)

            ' Cast to the typed NkyTashokuShainInfoData; a different DataSet type throws and is
            ' wrapped below like any database error.
            result.TashokuShainInfoData = CType(dac.SelectTaishokuListData( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                params, _
                userContext.JigyoStartYmd, _
                Nothing, _
                Nothing, _
                userContext.SubSystemVersion), NkyTashokuShainInfoData)

            ' Same cast rule, for NkyNyushaMaeShainInfoData.
            result.NyushaMaeShainInfoData = CType(dac.SelectNyushaMaeListData( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                params, _
                userContext.JigyoStartYmd, _
                Nothing, _
                Nothing, _
                userContext.SubSystemVersion), NkyNyushaMaeShainInfoData)

            Return result
        Catch ex As Exception
            'DBアクセス時にエラーがあればDBExceptionにつめて返す
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' 給与データの基本情報を取得します。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <returns>基本情報(取得した値のない項目については新しいインスタンスを作成して設定する。)</returns>
    Public Function SelectAmanoImportData(ByVal userContext As NkyUserContextData, ByVal koyouKbnID As Integer) As NkyKyuyoInputSheetResultData

        ' Loads only what the import needs: the basic info history, the layout for koyouKbnID and
        ' the maximum CSV column count. Every other property of the result is left as constructed.
        Try
            Dim result As New NkyKyuyoInputSheetResultData
            Dim dac As New NkyKyuyoInputSheetDac()

            '給与計算のための従業員データ取得
            SelectDataEach(result, New NkyBasicInfoHistoryDac, userContext)

            'アマノレイアウト選択
            result.AmanoLayoutInfoData = dac.SelectAmanoLayoutData( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                userContext.JigyoStartYmd, _
                koyouKbnID, _
                Nothing, _
                Nothing, _
                userContext.SubSystemVersion)


            'アマノインポートの最大列数を取得
            result.MaxCsvColumn = New NkyKyuyoAmanoListDac().GetMaxCsvColumn( _
                userContext.JimushoID, Nothing, Nothing, 0)

            Return result
        Catch ex As Exception
            'DBアクセス時にエラーがあればDBExceptionにつめて返す
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' 削除・登録をします。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="nkyResult">給与入力データ</param>
    ''' <param name="shainKanrinID">社員管理ID</param>
    ''' <returns>更新件数</returns>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal nkyResult As NkyKyuyoInputSheetResultData, ByVal shainKanrinID As String, ByVal selectedTsuki As Integer) As Integer

        ' Writes the edited sheet for one employee (shainKanrinID) and the month selectedTsuki.
        ' Every DAC call below receives con and trans, so the deletes, inserts, lock update and
        ' employee updates either all commit together or are all rolled back.
        Try
            ' Opening the connection and starting the transaction sit outside the inner Try.
            ' Failures there are wrapped only by the outer Catch, which handles SqlException
            ' alone, so other exception types pass through unchanged.
            Using con As SqlClient.SqlConnection = Framework.DataAccess.Connection.Create("Pap05DB")
                con.Open()
                Dim trans As SqlClient.SqlTransaction = con.BeginTransaction
                ''社員情報を更新する
                Try
                    ' Each detail table is replaced for this employee, keyed by the Tsuki and
                    ' KoyouKbnID of its set's first row. A set that is absent or empty is skipped,
                    ' which leaves that table untouched.
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiDac, shainKanrinID, userContext, con, trans)
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiKintaiDac, shainKanrinID, userContext, con, trans)
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiShikyuDac, shainKanrinID, userContext, con, trans)
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiKojoDac, shainKanrinID, userContext, con, trans)
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiTankaDac, shainKanrinID, userContext, con, trans)
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoMeisaiSonotaDac, shainKanrinID, userContext, con, trans)
                    ' Unlike the detail tables, this replaces the payment date history for the
                    ' whole office and client, not per employee. It runs even when the set is
                    ' empty, in which case the delete removes rows and nothing is inserted.
                    DeleteInsertDataEach(nkyResult, New NkyKyuyoShikyubiHistoryDac, userContext, con, trans)

                    '対象月のロックフラグを解除
                    Dim dac As New NkyKyuyoMeisaiInputDac
                    '対象月ロックフラグを解除
                    dac.UpdateMeisaiLockFlg( _
                        userContext.JimushoID, _
                        userContext.Komonsaki.NaibuID, _
                        selectedTsuki, _
                        userContext.User.UserID, _
                        1, _
                        1, _
                        con, _
                        trans, _
                        0)

                    '連動更新フラグの情報を書き換える
                    Dim kanriIDList As List(Of Integer) = nkyResult.ModifiedKanriIDList
                    ' Sets NenchoRendoTaishoKbn on each employee row whose KanriID appears in
                    ' ModifiedKanriIDList. It only ever sets True, and rows not in the list keep
                    ' their current value. This has to happen before shainInfoDac.UpdateInfo,
                    ' which writes these same rows. If the list is Nothing, IndexOf throws
                    ' NullReferenceException and the transaction is rolled back.
                    For Each row As NkyShainInfoData.M_NkyShainInfoRow _
                        In nkyResult.KyuyoCalcResultData.ShainInfoData.M_NkyShainInfo.Rows

                        '該当する社員の連動フラグを書き換える
                        If kanriIDList.IndexOf(row.KanriID) > -1 Then
                            row.NenchoRendoTaishoKbn = True
                        End If

                    Next

                    '計算結果を保存する
                    Dim shainInfoDac As New NkyShainInfoDac
                    ' Passes the whole in-memory employee table, including the flags just set, to
                    ' be written inside the same transaction.
                    shainInfoDac.UpdateInfo(nkyResult.KyuyoCalcResultData.ShainInfoData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                    '月次定昇テーブル
                    Dim shainTsukinTeikiDac As New NkyShainTsukinTeikiDac
                    shainTsukinTeikiDac.UpdateInfo(nkyResult.KyuyoCalcResultData.ShainTsukinTeikiData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                    Dim shainKyuyoShikyubiDac As New NkyShainKyuyoShikyubiDac
                    shainKyuyoShikyubiDac.UpdateInfo(nkyResult.KyuyoCalcResultData.ShainKyuyoShikyubiData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                    ' Commit is reached only after every write above has succeeded; no earlier
                    ' step commits anything.
                    trans.Commit()
                Catch ex As Exception
                    ' Rollback runs before wrapping, so a failure at any step also undoes the
                    ' detail-table deletes that already ran.
                    trans.Rollback()
                    Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
                Finally
                    ' The Using block disposes the connection again afterwards; calling Close on
                    ' an already closed SqlConnection does nothing.
                    If Not con Is Nothing Then
                        con.Close()
                    End If
                End Try

                ' Reached only after Commit; the method returns the constant 0, not a row count.
                Return 0
            End Using

        Catch ex As SqlClient.SqlException
            'DBアクセス時にエラーがあればDBExceptionにつめて返す（ログ出力のため）
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

#End Region

#Region "テーブルごとの削除・登録処理"

    ''' <summary>
    ''' 与明細を更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' The set is looked up by the DAC's TypeDataSetId, so each overload writes only the table
        ' whose id its DAC carries.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' An absent or empty set skips both the delete and the insert, as with the other detail
        ' tables. The delete key takes Tsuki and
        ' KoyouKbnID from the first row only, so every row in the set must share the same month
        ' and employment type. A DBNull or non-Integer value in those columns makes DirectCast
        ' throw.
        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then

            '社員管理ID・月・雇用区分・支払い回数が一致する行を一旦削除してから挿入する
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            ' Inserting after DeleteInfo3 in the same transaction makes the set replace the rows
            ' matched by that key. If the insert fails, the delete is rolled back with it.
            dac.InsertInfo2( _
                ds, _
                con, _
                trans, _
                userContext.SubSystemVersion, _
                userContext.User.UserID)

        End If

    End Sub

    ''' <summary>
    ''' 勤怠データを更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiKintaiDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same delete-then-insert as the NkyKyuyoMeisaiDac overload: the first row supplies Tsuki
        ' and KoyouKbnID, and an absent or empty set writes nothing.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            ' Runs only after the delete, inside the caller's transaction, so the two succeed or
            ' fail together.
            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 支給データを更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiShikyuDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same first-row key and skip rule as the other detail overloads, applied to the set found
        ' by this DAC's id.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 控除データを更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiKojoDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same first-row key and skip rule, applied to the set found by this DAC's id.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 単価データを更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiTankaDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same first-row key and skip rule, applied to the set found by this DAC's id.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' その他データを更新する。
    ''' </summary>
    ''' <param name="resultData">給与計算結果(画面表示分含む)、編集済・追加の各行の情報が含まれる</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As NkyKyuyoMeisaiSonotaDac, ByVal kanriID As String, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same first-row key and skip rule, applied to the set found by this DAC's id.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing AndAlso ds.Tables(0).Rows.Count <> 0 Then
            dac.DeleteInfo3( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                DirectCast(ds.Tables(0).Rows(0)("Tsuki"), Integer), _
                DirectCast(ds.Tables(0).Rows(0)("KoyouKbnID"), Integer), _
                kanriID, _
                con, _
                trans, _
                userContext.SubSystemVersion)

            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' Replaces a table for the whole office and client: DeleteInfo is keyed only by JimushoID and
    ''' NaibuID, then InsertInfo writes the set. Only Nothing skips the write; an empty set still
    ''' runs the delete, which clears the rows for that key.
    ''' </summary>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

    ''' <summary>
    ''' History variant: the delete also receives JigyoStartYmd. As in the INkyDac overload, only
    ''' Nothing skips the write, and an empty set still runs the delete.
    ''' </summary>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInputSheetResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

#End Region

End Class

' Loads and saves the data behind the bonus assessment and high-earner input sheet. It hands each
' table to its own DAC object and packs the returned DataSets into one
' NkyShoyoInputSheetResultData. SelectData and SelectMesaiData only read, pass no shared
' connection, and wrap any failure in Pap05DBException. DeleteInsertData writes everything back on
' one connection and transaction: it replaces detail and payment-date history rows, changes the
' lock flag, and updates the employee and payment-date tables. It commits only when every step
' succeeds. The static type of the DAC argument (INkyHistoryDac, INkyDac or a concrete detail DAC)
' picks the helper overload, and so the key set used for each delete.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data


''' <summary>
''' 賞与査定・高額者一覧表ＤＡＣクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.5.0")> _
Public Class NkyShoyoInputSheetResultDac
    Inherits DacBase

#Region "データ取得"
    ''' <summary>
    ''' 賞与査定・高額者の結果データを取得します
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <returns>賞与査定・高額者の結果データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyShoyoInputSheetResultData
        ' The eight fetches run one after another into the same result. A failure in any of them
        ' drops the half-filled result and surfaces as Pap05DBException, with the original
        ' exception as its inner exception.
        Try
            Dim resultData As New NkyShoyoInputSheetResultData  'データセット

            '基本給
            SelectDataEach(resultData, New NkyBasicInfoHistoryDac, userContext)

            '賞与支給日
            SelectDataEach(resultData, New NkyShoyoShikyubiHistoryDac, userContext)

            '雇用区分
            SelectDataEach(resultData, New NkyKoyouKbnHistoryDac, userContext)

            '事業所
            SelectDataEach(resultData, New NkyJigyoshoHistoryDac, userContext)

            '部課
            SelectDataEach(resultData, New NkyBukaHistoryDac, userContext)

            '社員情報
            SelectDataEach(resultData, New NkyShainInfoHistoryDac, userContext)

            '料率
            SelectDataEach(resultData, New NkyRyoritsuDac, userContext)

            '賞与明細
            SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)

            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' 各データを取得します（年管理）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As INkyHistoryDac _
        , ByVal userContext As NkyUserContextData)
        ' Year-managed tables are queried by JimushoID, NaibuID and JigyoStartYmd. The two skipped
        ' optional arguments keep their defaults, and SubSystemVersion is passed as the data
        ' version.
        Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, , , userContext.SubSystemVersion)

        '取得した各データをデータセットに反映（再コンパイルしない限りCASE文はエラーにならない）
        Select Case dac.TypeDataSetId
            '基本給
            Case "NkyBasicInfoData"
                ' The branch is chosen by the TypeDataSetId string, not by the DAC's class. A
                ' DataSet whose id matches no Case is discarded without error. DirectCast requires
                ' the returned object to really be the typed DataSet class; otherwise it raises
                ' InvalidCastException, which SelectData wraps.
                resultData.NkyBasicInfoData = DirectCast(ds, NkyBasicInfoData)

                '賞与支給日
            Case "NkyShoyoShikyubiData"
                resultData.NkyShoyoShikyubiData = DirectCast(ds, NkyShoyoShikyubiData)

                '雇用区分
            Case "NkyKoyouKbnData"
                resultData.NkyKoyouKbnData = DirectCast(ds, NkyKoyouKbnData)

                '事業所
            Case "NkyJigyoshoData"
                resultData.NkyJigyoshoData = DirectCast(ds, NkyJigyoshoData)

                '部課
            Case "NkyBukaData"
                resultData.NkyBukaData = DirectCast(ds, NkyBukaData)

                '社員情報
            Case "NkyShainInfoData"
                resultData.NkyShainInfoData = DirectCast(ds, NkyShainInfoData)

                '社員情報
            Case "NkyShainInfoData"
                resultData.NkyShainInfoData = DirectCast(ds, NkyShainInfoData)
        End Select
    End Sub

    ''' <summary>
    ''' 各データを取得します(年管理され無い物）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As INkyDac _
        , ByVal userContext As NkyUserContextData)
        ' Tables that are not year-managed are queried by JimushoID and NaibuID only, with no
        ' start date.
        Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion)

        '取得した各データをデータセットに反映（再コンパイルしない限りCASE文はエラーにならない）
        Select Case dac.TypeDataSetId
            Case "NkyShoyoMeisaiData"
                ' As in the history overload, an id matching neither Case leaves the result
                ' untouched.
                resultData.NkyShoyoMeisaiData = DirectCast(ds, NkyShoyoMeisaiData)

            Case "NkyRyoritsuData"
                ' The rate data is stored as a plain DataSet, so no typed-class cast is made here.
                resultData.NkyRyoritsuData = ds
        End Select
    End Sub

#End Region

#Region "個別データ取得"
    ''' <summary>
    ''' 賞与一覧の確定データをセット
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>賞与一覧の確定データ</returns>
    ''' <remarks></remarks>
    Public Function SelectMesaiData(ByVal userContext As NkyUserContextData _
                                  , ByVal params As NkyInputSheetParametersData) As NkyShoyoInputSheetResultData
        ' Everything is built on one NkyShoyoInputSheetDac. First come the title rows, normalised
        ' below. Then comes the detail data for params. Last come the lists from
        ' SelectTaishokuListData and SelectNyushaMaeListData, each DirectCast to its typed class.
        Try
            'データセット
            Dim resultData As New NkyShoyoInputSheetResultData

            '賞与査定・高額者タイトルデータ
            Dim dac As New NkyShoyoInputSheetDac
            '賞与査定・高額者タイトルデータの時間が掛かるメソッドの呼び出し
            Dim dsTitle As DataSet = dac.SelectTitleData(userContext.JimushoID, userContext.Komonsaki.NaibuID, params.Shikyubi, params.KoyouKbnID,
                                                         Nothing, Nothing, userContext.SubSystemVersion)
            ' An empty title table is passed through unchanged, so callers get zero rows rather
            ' than placeholders. Only a non-empty table is rebuilt into the fixed layout below.
            If dsTitle.Tables(0).Rows.Count = 0 Then
                resultData.NkyTitleData = dsTitle
            Else
                ' The rebuilt table holds one row per layout id in 201–210, 305, 309–314 and
                ' 401–402: 19 rows, in that order. Source rows with any other id are dropped. For
                ' example, source rows for 203 and 305 only give 2 imported rows and 17
                ' placeholders.
                resultData.NkyTitleData = New DataSet
                ' Clone copies the columns and constraints of the first table but no rows, so both
                ' ImportRow and NewRow below fit its schema.
                resultData.NkyTitleData.Tables.Add(dsTitle.Tables(0).Clone)

                Dim drTitle As DataRow
                Dim rows() As DataRow

                '201～210
                For index As Integer = 201 To 210
                    ' The filter is built from the loop integer, so index 203 gives
                    ' "KoumokuLayoutID = 203". When several rows share an id, only rows(0) is
                    ' kept.
                    rows = dsTitle.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", index))
                    ' A found row is copied with ImportRow, which keeps its values and row state.
                    ' Otherwise a placeholder row is synthesised.
                    If rows.Length = 0 Then
                        'データがないとき
                        drTitle = resultData.NkyTitleData.Tables(0).NewRow
                        ' Placeholder cells are set by column position. Columns 0–2 receive the
                        ' office id, NaibuID and layout id, so the source table's column order
                        ' must keep those keys first.
                        drTitle(0) = userContext.JimushoID
                        drTitle(1) = userContext.Komonsaki.NaibuID
                        drTitle(2) = index
                        ' Columns 3–5 are DBNull, so a layout id missing from the database shows
                        ' up as an empty row rather than carrying default values.
                        drTitle(3) = DBNull.Value
                        drTitle(4) = DBNull.Value
                        drTitle(5) = DBNull.Value
                        resultData.NkyTitleData.Tables(0).Rows.Add(drTitle)
                    Else
                        'データがある時
                        resultData.NkyTitleData.Tables(0).ImportRow(rows(0))
                    End If
                Next

                '305
                '----------------------------------------------------------------------
                rows = dsTitle.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", 305))
                If rows.Length = 0 Then
                    'データがないとき
                    drTitle = resultData.NkyTitleData.Tables(0).NewRow
                    drTitle(0) = userContext.JimushoID
                    drTitle(1) = userContext.Komonsaki.NaibuID
                    ' The same fill as in the loop, for 305, the only single id in the layout.
                    drTitle(2) = 305
                    drTitle(3) = DBNull.Value
                    drTitle(4) = DBNull.Value
                    drTitle(5) = DBNull.Value
                    resultData.NkyTitleData.Tables(0).Rows.Add(drTitle)
                Else
                    'データがある時
                    resultData.NkyTitleData.Tables(0).ImportRow(rows(0))
                End If

                '309～314
                For index As Integer = 309 To 314
                    ' The same lookup-or-placeholder step for 309–314, keeping ascending order
                    ' after 305.
                    rows = dsTitle.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", index))
                    If rows.Length = 0 Then
                        'データがないとき
                        drTitle = resultData.NkyTitleData.Tables(0).NewRow
                        drTitle(0) = userContext.JimushoID
                        drTitle(1) = userContext.Komonsaki.NaibuID
                        drTitle(2) = index
                        drTitle(3) = DBNull.Value
                        drTitle(4) = DBNull.Value
                        drTitle(5) = DBNull.Value
                        resultData.NkyTitleData.Tables(0).Rows.Add(drTitle)
                    Else
                        'データがある時
                        resultData.NkyTitleData.Tables(0).ImportRow(rows(0))
                    End If
                Next

                '401～402
                For index As Integer = 401 To 402
                    ' The last block adds 401 and 402, which completes the 19-row layout.
                    rows = dsTitle.Tables(0).Select(String.Format("KoumokuLayoutID = {0}", index))
                    If rows.Length = 0 Then
                        'データがないとき
                        drTitle = resultData.NkyTitleData.Tables(0).NewRow
                        drTitle(0) = userContext.JimushoID
                        drTitle(1) = userContext.Komonsaki.NaibuID
                        drTitle(2) = index
                        drTitle(3) = DBNull.Value
                        drTitle(4) = DBNull.Value
                        drTitle(5) = DBNull.Value
                        resultData.NkyTitleData.Tables(0).Rows.Add(drTitle)
                    Else
                        'データがある時
                        resultData.NkyTitleData.Tables(0).ImportRow(rows(0))
                    End If
                Next

            End If

            '賞与査定・高額者明細データのセット
            resultData.NkyInputSheetData = dac.SelectMeisaiData(userContext.JimushoID,
                                                                userContext.Komonsaki.NaibuID,
                                                                params,
                                                                , ,
                                                                userContext.SubSystemVersion)

            '対象外社員情報のセット
            resultData.TashokuShainInfoData = DirectCast(dac.SelectTaishokuListData(userContext.JimushoID,
                                                                         userContext.Komonsaki.NaibuID,
                                                                         params,
                                                                         , ,
                                                                         userContext.SubSystemVersion), NkyTashokuShainInfoData)

            '入社前社員情報のセット
            resultData.NyushaMaeShainInfoData = DirectCast(dac.SelectNyushaMaeListData(userContext.JimushoID,
                                                                            userContext.Komonsaki.NaibuID,
                                                                            params,
                                                                            , ,
                                                                            userContext.SubSystemVersion), NkyNyushaMaeShainInfoData)

            Return resultData
        Catch ex As Exception
            ' Any exception here, including a failed DirectCast on the two lists, is wrapped in
            ' the same Pap05DBException.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

#End Region


#Region "データ更新"
    ''' <summary>
    ''' 賞与査定・高額者データを更新します
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="nkyResult">賞与査定・高額者の結果データ</param>
    ''' <param name="shainKanrinID">社員管理番号</param>
    ''' <param name="selectedKai">選択回ID</param>
    ''' <returns>戻り値</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, ByVal nkyResult As NkyShoyoInputSheetResultData, ByVal shainKanrinID As String, ByVal selectedKai As Integer) As Integer
        Dim con As SqlConnection
        Dim trans As SqlTransaction
        Try
            ' The Pap05DB connection, with its single transaction, is passed to every write below,
            ' so they all commit or roll back together.
            con = Connection.Create("Pap05DB")
            con.Open()
            ' A SqlException from Open or BeginTransaction happens outside the inner Try. The
            ' outer handler catches it, so Rollback is never called on a transaction that never
            ' started.
            trans = con.BeginTransaction()
            Try
                ' The four detail tables are replaced first, each delete keyed by Kai, KoyouKbnID
                ' and this employee id. Because the employee id is passed, these calls bind to the
                ' overloads typed for the concrete DAC classes. Each helper skips its table when
                ' FindDataset finds nothing.
                DeleteInsertDataEach(nkyResult, New NkyShoyoMeisaiDac, shainKanrinID, userContext, con, trans)
                DeleteInsertDataEach(nkyResult, New NkyShoyoMeisaiShikyuDac, shainKanrinID, userContext, con, trans)
                DeleteInsertDataEach(nkyResult, New NkyShoyoMeisaiKojoDac, shainKanrinID, userContext, con, trans)
                DeleteInsertDataEach(nkyResult, New NkyShoyoMeisaiSonotaDac, shainKanrinID, userContext, con, trans)
                ' With no employee id, this call binds to the INkyHistoryDac overload, so its
                ' delete is keyed by JigyoStartYmd.
                DeleteInsertDataEach(nkyResult, New NkyShoyoShikyubiHistoryDac, userContext, con, trans)

                'ロックフラグを「解除」にする
                Dim nkyShoyoMeisaiInputDac As New NkyShoyoMeisaiInputDac
                ' The lock flag is written on the same con and trans, so the change is undone if a
                ' later step fails.
                nkyShoyoMeisaiInputDac.UpdateMeisaiLockFlg(userContext.JimushoID, _
                                                           userContext.Komonsaki.NaibuID, _
                                                           selectedKai, _
                                                           userContext.User.UserID, _
                                                           1, _
                                                           NkyLockFlag.KAKUTEI, _
                                                           con, trans, 0)  '※[KAKUTEI]=1を指定

                '計算結果（年齢連動をアップデートするデーターは、賞与社員情報）
                '計算結果の変更されたIDが入っているので、該当レコードを探し、年齢連動対象区分をTrueにする
                Dim modifyIDs As List(Of Integer) = nkyResult.ModifiedKanriIDList
                ' A row gets NenchoRendoTaishoKbn set to True when its KanriID is in
                ' ModifiedKanriIDList. Other rows keep their current value, because nothing here
                ' sets it to False. For example, with the list {12, 40}, row 40 has IndexOf 1 and
                ' is flagged, while row 7 gives -1 and is left alone. An empty list changes no
                ' row.
                For Each srcRow As Nky.Data.NkyShainInfoData.M_NkyShainInfoRow In nkyResult.ShoyoCalcResultData.ShainInfoData.M_NkyShainInfo.Rows
                    If -1 < modifyIDs.IndexOf(srcRow.KanriID) Then
                        srcRow.NenchoRendoTaishoKbn = True 'チェックを入れbindingに情報をのこす
                    End If
                Next
                Dim daka As New NkyShainInfoDac
                ' This must follow the loop: UpdateInfo writes the whole ShainInfoData, including
                ' the flags just set, inside the transaction.
                daka.UpdateInfo(nkyResult.ShoyoCalcResultData.ShainInfoData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                '賞与支給日マスタを更新する
                Dim nkyShainShoyoShikyubiDac As New NkyShainShoyoShikyubiDac
                nkyShainShoyoShikyubiDac.UpdateInfo(nkyResult.ShoyoCalcResultData.ShainShoyoShikyubiData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                ' Commit is the last step, so reaching it means every delete, insert and update
                ' above has succeeded.
                trans.Commit()

            Catch ex As Exception
                ' Any exception from the writes rolls back all of them, SQL errors and others
                ' alike, such as a failed DirectCast in a helper. It is then wrapped in
                ' Pap05DBException.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If Not con Is Nothing Then
                    ' The inner Finally closes the connection after either commit or rollback. The
                    ' outer Finally then disposes it.
                    con.Close()
                End If
            End Try
        Catch ex As System.Data.SqlClient.SqlException
            ' SqlException is a sealed class, so the Pap05DBException thrown by the inner handler
            ' is not caught here and passes through unchanged.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If Not con Is Nothing Then
                con.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' 各データを更新します(年管理されないデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As INkyDac _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各データを更新します(年管理されるデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As INkyHistoryDac _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)
        ' The delete is limited to the user's JimushoID, NaibuID and JigyoStartYmd, so rows for
        ' other start dates survive. If no DataSet is found for TypeDataSetId, both the delete and
        ' the insert are skipped.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各データを更新します（年管理されないデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As NkyShoyoMeisaiDac _
        , ByVal kanriID As String _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)

        ' Kai and KoyouKbnID are read from row 0 of the first table, so every row being saved is
        ' taken to share that pair. Together with kanriID, they key the delete.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' Only Nothing is checked here. A table that exists but is empty makes Rows(0) throw, and
        ' DeleteInsertData turns that into a rollback.
        If Not ds Is Nothing Then
            ' A DirectCast from Object to Integer needs the boxed value to be an Integer exactly.
            ' DBNull or any other numeric type raises InvalidCastException.
            dac.DeleteInfo3(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            DirectCast(ds.Tables(0).Rows(0).Item("Kai"), Integer), _
                            DirectCast(ds.Tables(0).Rows(0).Item("KoyouKbnID"), Integer), _
                            kanriID, _
                            con, trans, _
                            userContext.SubSystemVersion)
            ' The insert runs after the delete, within the same transaction, so the saved rows
            ' take the place of those just removed.
            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各データを更新します（年管理されないデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As NkyShoyoMeisaiShikyuDac _
        , ByVal kanriID As String _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' This overload also skips a table that exists but has no rows. No delete is run, so
        ' stored rows for this employee remain when nothing is sent.
        If Not ds Is Nothing AndAlso Not ds.Tables(0).Rows.Count = 0 Then
            dac.DeleteInfo3(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            DirectCast(ds.Tables(0).Rows(0).Item("Kai"), Integer), _
                            DirectCast(ds.Tables(0).Rows(0).Item("KoyouKbnID"), Integer), _
                            kanriID, _
                            con, trans, _
                            userContext.SubSystemVersion)
            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各データを更新します（年管理されないデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As NkyShoyoMeisaiKojoDac _
        , ByVal kanriID As String _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' The same empty-table guard and delete keys as the Shikyu overload, applied to the Kojo
        ' detail DAC.
        If Not ds Is Nothing AndAlso Not ds.Tables(0).Rows.Count = 0 Then
            dac.DeleteInfo3(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            DirectCast(ds.Tables(0).Rows(0).Item("Kai"), Integer), _
                            DirectCast(ds.Tables(0).Rows(0).Item("KoyouKbnID"), Integer), _
                            kanriID, _
                            con, trans, _
                            userContext.SubSystemVersion)
            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 各データを更新します（年管理されないデーター）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">[IO]コネクション</param>
    ''' <param name="trans">[IO]トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData _
        , ByVal dac As NkyShoyoMeisaiSonotaDac _
        , ByVal kanriID As String _
        , ByVal userContext As NkyUserContextData _
        , ByVal con As SqlConnection _
        , ByVal trans As SqlTransaction)

        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' The same guard and keys again, applied to the Sonota detail DAC, the last detail table
        ' replaced before the history step.
        If Not ds Is Nothing AndAlso Not ds.Tables(0).Rows.Count = 0 Then
            dac.DeleteInfo3(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            DirectCast(ds.Tables(0).Rows(0).Item("Kai"), Integer), _
                            DirectCast(ds.Tables(0).Rows(0).Item("KoyouKbnID"), Integer), _
                            kanriID, _
                            con, trans, _
                            userContext.SubSystemVersion)
            dac.InsertInfo2(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

#End Region

End Class

' Loads and saves the data for a payroll ledger edit screen by driving a series of DAC objects
' that share the INkyDac interface. Each DAC is keyed by the office ID and client NaibuID taken
' from the user context. SelectData asks each DAC for its rows and merges them into the matching
' dataset of one NkyKyuyoInfoEntryResultData, then adds list layout, output style and office
' settings. DeleteInsertData writes those datasets back by deleting and reinserting each DAC's
' rows, then updates three setting values, all in one transaction that is committed first. Only
' after that commit does it call UpdateShainKyuyo and UpdateShainKyuyo2, which each open their own
' connection and transaction to reset KoumokuKeisanKbn on the per-employee Tanka, Shikyu and Kojo
' tables.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' 給与台帳（登録・編集）情報データアクセスクラス
''' </summary>
''' <remarks></remarks><br/>
''' <history><br/>
''' 作成： 2013.08.27 新規作成<br/>
''' </history><br/>
''' <update><br/>
''' 改修： 20150707_GNT_導入団体個別対応<br/>
''' </update><br/>
''' 改修： 20170921_GNT_Subversion導入による新標準修正<br/>
<ClassVersion("12.1.0")> _
Public Class NkyKyuyoInfoEntryResultDac
    Inherits DacBase

    ''' <summary>
    ''' Date format that turns the current date into an eight-digit year-month-day string for the
    ''' office info lookup in SelectData.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    ''' <summary>
    ''' Output style code shared by the read in SelectData and the write in DeleteInsertData, so
    ''' both touch the same output style setting.
    ''' </summary>
    Private Const OUTPUTSTYLECODE_KYUYOICHIRAN As String = "019"

    ''' <summary>
    ''' 給与台帳（登録・編集）情報取得メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト情報</param>
    ''' <returns>取得結果</returns>
    ''' <remarks>給与台帳（登録・編集）情報の取得を行う。</remarks>
    ''' <history>
    ''' 作成： 2013.08.27
    ''' </history><br/>
    ''' <update><br/>
    ''' 改修：20150707_GNT_導入団体個別対応<br/>
    ''' 改修：Sybversion対応<br/>
    ''' </update><br/>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyKyuyoInfoEntryResultData
        ' Every DAC gets the same office ID, NaibuID and SubSystemVersion from userContext; an
        ' exception in any step leaves this method, so the caller never receives a partly filled
        ' result.
        Try
            '検索結果を取得
            Dim outputData As New NkyKyuyoInfoEntryResultData

            '給与台帳（登録・編集）情報取得
            SelectDataEach(outputData, New NkyKyuyoKintaiDac(), userContext)
            ' NkyKoumokuZokuseiDac, NkyKoyouKbnDac, NkyKyuyoYuukyuDac and NkyShainInfoDac are read
            ' here but are not among the DACs that DeleteInsertData writes back.
            SelectDataEach(outputData, New NkyKyuyoKoumokuZokuseiDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoLayoutDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoTankaDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoShikyuDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoKeisanTableDac(), userContext)
            SelectDataEach(outputData, New NkyKoyouKbnDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoKeisanShikiDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoKojoDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoKeisanUchiwakeDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoSonotaDac(), userContext)
            SelectDataEach(outputData, New NkyKyuyoYuukyuDac(), userContext)
            SelectDataEach(outputData, New NkyShainInfoDac(), userContext)
            ' NkyKyuyoListLayoutDac is used twice: here its SelectInfo rows are merged like the
            ' others, and just below SelectInfoToGenpon fills the separate
            ' NkyKyuyoListLayoutGenponData property.
            SelectDataEach(outputData, New NkyKyuyoListLayoutDac(), userContext)

            '給与台帳レイアウトの情報を詰める
            outputData.NkyKyuyoListLayoutGenponData = _
                New NkyKyuyoListLayoutDac().SelectInfoToGenpon(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)


            ' Supplies the basic info table whose first row DeleteInsertData later reads for
            ' KaniYoshikiKbn.
            SelectDataEach(outputData, New NkyBasicInfoDac(), userContext)
            '<Update> 20170921_GNT_Subversion導入による新標準修正
            '印刷画面にてリアルタイムに「出力形式（帳票ごとに定数定義）」に応じたレイアウトを再表示する。
            outputData.NkyOutputStyleData = New NkyOutputStyleDac().SelectOutputStyleInfo(userContext.JimushoID, _
                                                            userContext.Komonsaki.NaibuID, 1, OUTPUTSTYLECODE_KYUYOICHIRAN, Nothing, Nothing, 0)
            ' Unlike the other reads, office info is looked up by office ID and today's date
            ' formatted with STR_FORMATYMD, with no NaibuID; DeleteInsertData later saves from the
            ' first row of this table.
            outputData.NkyJimushoInfoData = New NkyJimushoInfoDac().SelectInfo(userContext.JimushoID, Format(Date.Now, STR_FORMATYMD), Nothing, Nothing, 0)
            '</Update>
            Return outputData
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Fetches one DAC's rows for the current office, client and SubSystemVersion and folds them
    ''' into the dataset that resultData returns for the DAC's TypeDataSetId. Merge is called on
    ''' that dataset without a Nothing check, unlike DeleteInsertDataEach, so every DAC passed here
    ''' needs a dataset in resultData.
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoInfoEntryResultData, _
                                       ByVal dac As INkyDac, _
                                       ByVal userContext As NkyUserContextData)
        ' Merge adds the fetched rows into the existing dataset object instead of replacing it, so
        ' the typed dataset held by resultData stays the same instance.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            Nothing, _
                            Nothing, _
                            userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 給与台帳（登録・編集）情報登録メソッド
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト情報</param>
    ''' <param name="nkyKyuyoKintaiInfoResult">保存対象データセット</param>
    ''' <returns>取得結果</returns>
    ''' <remarks>給与台帳（登録・編集）情報の登録を行う。</remarks>
    ''' <history>
    ''' 作成： 2013.08.27
    ''' </history><br/>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
                                        ByVal nkyKyuyoKintaiInfoResult As NkyKyuyoInfoEntryResultData) As INkyDac
        ' Declared before the outer Try so both Finally blocks can close and dispose it even when
        ' Open or BeginTransaction fails.
        Dim con As SqlConnection = Nothing
        Try
            '接続文字列は共通設定ファイルから取得
            con = Connection.Create("Pap05DB")
            con.Open()
            ' This one transaction covers every delete-and-insert and the three setting updates
            ' below, so a failure in any of them rolls all of them back together.
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try
                ' Each call deletes the DAC's stored rows for this office and client and reinserts
                ' the rows from the matching dataset; a DAC whose dataset is not found is skipped
                ' entirely.
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoKintaiDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoLayoutDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoTankaDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoShikyuDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoKeisanTableDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoKeisanShikiDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoKojoDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoKeisanUchiwakeDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoSonotaDac(), userContext, con, trans)
                DeleteInsertDataEach(nkyKyuyoKintaiInfoResult, New NkyKyuyoListLayoutDac(), userContext, con, trans)

                '基本情報
                Dim basicinfo As NkyBasicInfoData.M_NkyBasicInfoRow = nkyKyuyoKintaiInfoResult.NkyBasicInfoData.M_NkyBasicInfo.Rows(0)
                ' The basic info, output style and office info tables must each hold at least one
                ' row, because Rows(0) is read without a check; an empty table throws here and the
                ' catch below rolls back everything written so far.
                Dim nkyBasicInfoDac As New NkyBasicInfoDac
                ' Only KaniYoshikiKbn from the basic info row is written back, not the rest of the
                ' row.
                nkyBasicInfoDac.UpdateKaniYoshikiKbn(userContext, basicinfo.KaniYoshikiKbn, con, trans)

                '出力形式設定情報
                '20170921_GNT_Subversion導入による新標準修正
                Dim jmushoInfo As NkyJimushoInfoData.M_NkyJimushoInfoRow
                Dim outputSInfo As NkyOutputStyleData.M_NkyOutputStyleRow = nkyKyuyoKintaiInfoResult.NkyOutputStyleData.M_NkyOutputStyle.Rows(0)
                Dim nkyOutputStyleDac As New NkyOutputStyleDac
                ' Writes back only OutputStyleKbn, keyed by office, client and
                ' OUTPUTSTYLECODE_KYUYOICHIRAN, the same code SelectData reads with.
                nkyOutputStyleDac.UpdateOutputStyleKbn(userContext.JimushoID, userContext.Komonsaki.NaibuID, OUTPUTSTYLECODE_KYUYOICHIRAN, outputSInfo.OutputStyleKbn, con, trans, 0, "")

                '自庁設定
                jmushoInfo = nkyKyuyoKintaiInfoResult.NkyJimushoInfoData.M_NkyJimushoInfo.Rows(0)
                Dim nkyJimushoInfoDac As New NkyJimushoInfoDac
                ' Saves KaniYoshikiKbn from the office info row through NkyJimushoInfoDac,
                ' separately from the basic info value saved above.
                nkyJimushoInfoDac.UpdateKaniYoshikiKbn(userContext, jmushoInfo.KaniYoshikiKbn, con, trans)

                'コミット
                trans.Commit()

                '給与台帳の更新
                UpdateShainKyuyo(userContext, nkyKyuyoKintaiInfoResult.NewKoumokuIDsArray, nkyKyuyoKintaiInfoResult.TankaKoumokuIDsArray, nkyKyuyoKintaiInfoResult.KojoKoumokuIDsArray)
                ' UpdateShainKyuyo and then UpdateShainKyuyo2 run after the commit on connections
                ' of their own, so the data committed above is already final and a failure in
                ' either cannot undo it.
                UpdateShainKyuyo2(userContext, nkyKyuyoKintaiInfoResult.ShainUpdateDs)
            Catch ex As Exception
                'ロールバック
                If trans.Connection IsNot Nothing Then
                    ' After Commit, SqlTransaction.Connection becomes Nothing, so when
                    ' UpdateShainKyuyo or UpdateShainKyuyo2 fails after the commit, the check
                    ' above skips the rollback and the exception is only rethrown.
                    trans.Rollback()
                End If
                Throw ex
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
            '明示的に破棄
        Finally
            ' Disposal here also covers failures in Connection.Create, Open or BeginTransaction,
            ' which happen outside the inner Try and so never reach the inner Finally.
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try
    End Function


    ''' <summary>
    ''' Deletes first and inserts second on the same con and trans; swapping the two would make the
    ''' delete remove the rows just inserted for this office and client.
    ''' </summary>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyKyuyoInfoEntryResultData, _
                                       ByVal dac As INkyDac, _
                                       ByVal userContext As NkyUserContextData,
                                       ByVal con As SqlConnection, _
                                       ByVal trans As SqlTransaction)
        Dim ds As DataSet = _
            resultData.FindDataset(dac.TypeDataSetId)
        ' When FindDataset returns Nothing, neither DeleteInfo nor InsertInfo runs, so the stored
        ' rows for that DAC keep their current values.
        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                           con, trans, userContext.SubSystemVersion)
            ' InsertInfo also receives the user's ID besides the dataset, connection, transaction
            ' and SubSystemVersion.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 給与台帳の更新（単価・控除）
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="newKoumokuIDs"></param>
    ''' <param name="TankaKoumokuIDs"></param>
    ''' <remarks>
    ''' <history>
    ''' <para>作成：2015.05.29</para>
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyo(ByVal userContext As NkyUserContextData,
                          ByVal newKoumokuIDs As ArrayList, ByVal TankaKoumokuIDs As ArrayList,
                          ByVal KojoKoumokuIDs As ArrayList)
        ' Opens its own connection and transaction, independent of any caller's, so the three bulk
        ' updates and up to three ID-list updates commit or roll back together as one unit.
        Dim con As SqlConnection = Nothing
        Try
            '接続文字列は共通設定ファイルから取得
            con = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction()
            ' Order matters: the three bulk updates first set KoumokuKeisanKbn to 1 on rows chosen
            ' from the settings tables, and the ID-list updates then set 2 on the listed IDs; the
            ' other way round, the bulk updates would turn a listed ID back to 1 whenever it also
            ' matches the bulk filter.
            Try
                '給与台帳の更新（単価）
                UpdateShainKyuyoTanka(userContext, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                '給与台帳の更新（支給）
                UpdateShainKyuyoShikyu(userContext, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                '給与台帳の更新（控除）
                UpdateShainKyuyoKojo(userContext, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

                '給与台帳の更新単価の算式選択項目のID(金額は需要の区分をなしの額にしているため)
                If TankaKoumokuIDs.Count > 0 Then
                    ' Each ID-list update is skipped when its list is empty, because the called
                    ' method needs at least one ID to build its IN list; the three lists must not
                    ' be Nothing since Count is read on each.
                    UpdateShainKyuyoTanka2(userContext, TankaKoumokuIDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
                End If

                '給与台帳の更新支給に加算の新規追加された項目(項目設定から戻ってきた際の新規追加された項目も含む)
                If newKoumokuIDs.Count > 0 Then
                    UpdateShainKyuyoShikyu2(userContext, newKoumokuIDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
                End If

                '給与台帳の控除の新規追加された月数項目(項目設定から戻ってきた際の新規追加された項目も含む)
                If KojoKoumokuIDs.Count > 0 Then
                    UpdateShainKyuyoKojo2(userContext, KojoKoumokuIDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
                End If

                'コミット
                trans.Commit()
            Catch ex As Exception
                'ロールバック
                trans.Rollback()
                Throw ex
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
            '明示的に破棄
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sets KoumokuKeisanKbn to '2' on per-employee Tanka, Shikyu and Kojo rows whose keys appear
    ''' in the dataset's shainUpdate table and whose amount column is NULL or zero, matching through
    ''' a temporary table.
    ''' </summary>
    Private Sub UpdateShainKyuyo2(ByVal userContext As NkyUserContextData,
                          ByVal shainUpdateDs As DataSet)
        Dim con As SqlConnection = Nothing

        '共通設定ファイルから接続文字列を取得
        If shainUpdateDs.Tables.Count = 0 Then
            Exit Sub
        Else
            ' Returns early when the dataset has no tables or the shainUpdate table has no rows,
            ' so no connection is opened when there is nothing to update.
            If shainUpdateDs.Tables("shainUpdate").Rows.Count = 0 Then
                Exit Sub
            End If
        End If
        Dim cmd As ParameterCollection
        Dim sql As New StringBuilder
        cmd = New ParameterCollection
        Try
            con = Connection.Create("Pap05DB")
            con.Open()
            ' The #shainUpdate temporary table lives only in this connection's session, so its
            ' creation, its load and all three updates must run on this same con and trans.
            Dim trans As SqlTransaction = con.BeginTransaction()
            Try
                sql = New System.Text.StringBuilder
                sql.Append("CREATE TABLE #shainUpdate ")
                sql.Append("( ")
                sql.Append("JimushoID VARCHAR(10) COLLATE Japanese_BIN NOT NULL, ")
                sql.Append("NaibuID INT NOT NULL, ")
                sql.Append("KoumokuKbn CHAR(1) COLLATE Japanese_BIN NOT NULL, ")
                sql.Append("KoumokuID INT NOT NULL ")
                sql.Append(") ON [PRIMARY]")
                ' ExecScalar runs the CREATE TABLE text; an empty ParameterCollection is passed
                ' because the statement takes no parameters.
                ExecScalar(con, trans, sql.ToString, New ParameterCollection, 0)

                ' Passes the dataset's shainUpdate table and the temporary table name to
                ' ExecInsert to load the JimushoID, NaibuID, KoumokuKbn and KoumokuID keys that
                ' the updates join on.
                ExecInsert(shainUpdateDs, "shainUpdate", "#shainUpdate", con, trans, 0)

                '給与台帳現在給データの更新
                sql.Remove(0, sql.Length)
                ' The builder was cleared just above so it holds only this template; {0} is the
                ' table name and {1} the amount column, filled in by String.Format for each of the
                ' three updates.
                sql.Append("UPDATE {0} ")
                sql.Append("   SET KoumokuKeisanKbn = '2', ")
                sql.Append("       LastUpdateUserID = @LastUpdateUserID, ")
                sql.Append("       LastUpdateTime = GETDATE() ")
                sql.Append("WHERE EXISTS( ")
                sql.Append("   SELECT * FROM #shainUpdate ")
                sql.Append("   WHERE {0}.JimushoID = #shainUpdate.JimushoID ")
                sql.Append("   AND   {0}.NaibuID = #shainUpdate.NaibuID ")
                sql.Append("   AND   {0}.KoumokuKbn = #shainUpdate.KoumokuKbn ")
                sql.Append("   AND   {0}.KoumokuID = #shainUpdate.KoumokuID ")
                ' Example: with {0} = M_NkyShainKyuyoTanka and {1} = Tanka this reads AND 0 =
                ' ISNULL(M_NkyShainKyuyoTanka.Tanka,0), so a row whose four keys match
                ' #shainUpdate changes only when Tanka is NULL or 0; a row with Tanka 1500 is left
                ' as it is.
                sql.Append("   AND   0 = ISNULL({0}.{1},0)) ")

                ' Added once and reused by all three ExecUpdate calls, since @LastUpdateUserID is
                ' the only parameter the template uses.
                cmd.Add("@LastUpdateUserID", userContext.User.UserID)
                ExecUpdate(con, trans,
                           String.Format(sql.ToString(), "M_NkyShainKyuyoTanka", "Tanka"),
                          cmd, 0)

                ' Same template applied to M_NkyShainKyuyoShikyu, testing its Shikyu column.
                ExecUpdate(con, trans,
                          String.Format(sql.ToString(), "M_NkyShainKyuyoShikyu", "Shikyu"),
                          cmd, 0)

                ' Same template applied to M_NkyShainKyuyoKojo, testing its Kojo column; all three
                ' updates share trans and commit together below.
                ExecUpdate(con, trans,
                           String.Format(sql.ToString(), "M_NkyShainKyuyoKojo", "Kojo"),
                          cmd, 0)

                'コミット
                trans.Commit()
            Catch ex As Exception
                'ロールバック
                trans.Rollback()
                Throw ex
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw ex
            '明示的に破棄
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' 給与台帳データの更新(単価)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' <para>作成：2015.05.28</para>
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoTanka(ByVal userContext As NkyUserContextData, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' Sets KoumokuKeisanKbn to 1 on the Kai = 1, KoumokuKbn = 2 rows of M_NkyShainKyuyoTanka
        ' for the current office and client, limited to KoumokuIDs whose M_NkyKyuyoTanka row for
        ' the same office and client has KeisanShikiUseFlg = 0.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoTanka")
        sql.Append("    SET KoumokuKeisanKbn = 1,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 2")
        ' The subquery reuses @JimushoID and @NaibuID, so one value of each filters both the rows
        ' being updated and the settings rows that pick their IDs.
        sql.Append("       AND KoumokuID IN (")
        sql.Append("		    Select A.KoumokuID")
        sql.Append("		    From   M_NkyKyuyoTanka A")
        sql.Append("		    WHERE  A.JimushoID = @JimushoID")
        sql.Append("			       AND A.NaibuID = @NaibuID")
        sql.Append("			       AND A.KoumokuKbn = 2")
        sql.Append("			       AND A.KeisanShikiUseFlg = 0)")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        ' UserID defaults to an empty string, so a caller that omits it records an empty
        ' LastUpdateUserID; UpdateShainKyuyo passes the user's ID.
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            ' Without a connection the overload taking no con or trans runs the statement; with
            ' one, trans is passed as well so the update joins the caller's transaction.
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub

    ''' <summary>
    ''' 給与台帳データの更新(単価の指定の項目IDのデータのみが対象)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' <para>作成：2015.05.28</para>
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoTanka2(ByVal userContext As NkyUserContextData, ByVal TankaKoumokuIDs As ArrayList, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' Sets KoumokuKeisanKbn to 2 on the Kai = 1, KoumokuKbn = 2 rows whose KoumokuID is in
        ' TankaKoumokuIDs; in UpdateShainKyuyo this runs after UpdateShainKyuyoTanka and overrides
        ' the 1 it may have set.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoTanka")
        sql.Append("    SET KoumokuKeisanKbn = 2,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 2")
        sql.Append("       AND KoumokuID IN (")
        ' Builds one numbered parameter per ID instead of pasting values into the SQL; for IDs 5,
        ' 8 and 12 the list reads @KoumokuID0 , @KoumokuID1 , @KoumokuID2 with 5, 8 and 12 bound
        ' in that order.
        For i = 0 To TankaKoumokuIDs.Count - 1 Step 1
            sql.Append("@KoumokuID" & i)
            cmd.Add("@KoumokuID" & i, TankaKoumokuIDs(i))
            ' The separator goes only between items, so the last parameter has no trailing comma;
            ' an empty list would leave the parentheses empty, which is why UpdateShainKyuyo
            ' checks Count before calling.
            If i < TankaKoumokuIDs.Count - 1 Then
                sql.Append(" , ")
            End If
        Next
        sql.Append("       )")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub


    ''' <summary>
    '''  給与台帳データの更新(支給)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' <para>作成：2015.05.28</para>
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoShikyu(ByVal userContext As NkyUserContextData, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' Same shape as UpdateShainKyuyoTanka but for M_NkyShainKyuyoShikyu with KoumokuKbn = 3,
        ' choosing IDs whose M_NkyKyuyoShikyu row has KoteiHendouKbn = 0 and setting
        ' KoumokuKeisanKbn to 1.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoShikyu")
        sql.Append("    SET KoumokuKeisanKbn = 1,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 3")
        sql.Append("       AND KoumokuID IN (")
        sql.Append("		    Select A.KoumokuID")
        sql.Append("		    From   M_NkyKyuyoShikyu A")
        sql.Append("		    WHERE  A.JimushoID = @JimushoID")
        sql.Append("			       AND A.NaibuID = @NaibuID")
        sql.Append("			       AND A.KoumokuKbn = 3")
        sql.Append("			       AND A.KoteiHendouKbn = 0)")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub

    ''' <summary>
    '''  給与台帳データの更新(支給)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="newKoumokuIDs">加算項目ID</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' 改修：2015.05.28
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoShikyu2(ByVal userContext As NkyUserContextData, ByVal newKoumokuIDs As ArrayList, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' Sets KoumokuKeisanKbn to 2 on KoumokuKbn = 3 rows for the IDs in newKoumokuIDs, with the
        ' same numbered-parameter IN list as UpdateShainKyuyoTanka2, so the list must hold at
        ' least one ID.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoShikyu")
        sql.Append("    SET KoumokuKeisanKbn = 2,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 3")
        sql.Append("       AND KoumokuID IN (")
        ' A repeated ID just gets its own parameter; the IN test still matches each row once.
        For i = 0 To newKoumokuIDs.Count - 1 Step 1
            sql.Append("@KoumokuID" & i)
            cmd.Add("@KoumokuID" & i, newKoumokuIDs(i))
            If i < newKoumokuIDs.Count - 1 Then
                sql.Append(" , ")
            End If
        Next
        sql.Append("       )")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            ' Same connection choice as in UpdateShainKyuyoTanka: the caller's con and trans when
            ' given, otherwise the overload without them.
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub

    ''' <summary>
    '''  給与台帳データの更新(控除)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' 作成：2015.05.28
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoKojo(ByVal userContext As NkyUserContextData, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' For M_NkyShainKyuyoKojo with KoumokuKbn = 4, sets KoumokuKeisanKbn to 1 on IDs whose
        ' M_NkyKyuyoKojo row for the same office and client has KoteiHendouKbn = 0.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoKojo")
        sql.Append("    SET KoumokuKeisanKbn = 1,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 4")
        sql.Append("       AND KoumokuID IN (")
        sql.Append("		    Select A.KoumokuID")
        sql.Append("		    From   M_NkyKyuyoKojo A")
        sql.Append("		    WHERE  A.JimushoID = @JimushoID")
        sql.Append("			       AND A.NaibuID = @NaibuID")
        sql.Append("			       AND A.KoumokuKbn = 4")
        ' IDs whose settings row has any other KoteiHendouKbn are not in the subquery, so their
        ' KoumokuKeisanKbn stays as it was.
        sql.Append("			       AND A.KoteiHendouKbn = 0)")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub


    ''' <summary>
    '''  給与台帳データの更新(控除)
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="KojoKoumokuIDs">加算項目ID</param>
    ''' <param name="con">接続文字列</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks>
    ''' <history>
    ''' 改修：2015.05.28
    ''' </history>
    ''' </remarks>
    Public Sub UpdateShainKyuyoKojo2(ByVal userContext As NkyUserContextData, ByVal KojoKoumokuIDs As ArrayList, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "")
        ' Sets KoumokuKeisanKbn to 2 on KoumokuKbn = 4 rows for the IDs in KojoKoumokuIDs, after
        ' UpdateShainKyuyoKojo in UpdateShainKyuyo, so listed IDs end at 2 even if the bulk update
        ' set 1.
        Dim cmd As New ParameterCollection
        Dim sql As New StringBuilder
        Dim strSql As String

        sql.Append(" UPDATE M_NkyShainKyuyoKojo")
        sql.Append("    SET KoumokuKeisanKbn = 2,")
        sql.Append("        LastUpdateUserID = @LastUpdateUserID,")
        sql.Append("        LastUpdateTime = GETDATE()")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("	      AND NaibuID = @NaibuID")
        sql.Append("       AND Kai = 1")
        sql.Append("	      AND KoumokuKbn = 4")
        sql.Append("       AND KoumokuID IN (")
        ' Parameter names restart at @KoumokuID0 in each method, which causes no clash because
        ' every method builds its own ParameterCollection.
        For i = 0 To KojoKoumokuIDs.Count - 1 Step 1
            sql.Append("@KoumokuID" & i)
            cmd.Add("@KoumokuID" & i, KojoKoumokuIDs(i))
            If i < KojoKoumokuIDs.Count - 1 Then
                sql.Append(" , ")
            End If
        Next
        sql.Append("       )")

        '文字列整形
        strSql = sql.ToString

        'パラメータ設定
        cmd.Add("@JimushoID")
        cmd.Add("@NaibuID")
        cmd.Add("@LastUpdateUserID")
        cmd.Items("@JimushoID").Value = userContext.JimushoID
        cmd.Items("@NaibuID").Value = userContext.Komonsaki.NaibuID
        cmd.Items("@LastUpdateUserID").Value = UserID

        'SQL実行
        If con Is Nothing Then
            Me.ExecInsert(strSql, cmd, DataVersion)
        Else
            Me.ExecInsert(con, trans, strSql, cmd, DataVersion)
        End If

    End Sub


End Class

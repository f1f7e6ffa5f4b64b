' Converts and moves payroll data for one client, identified by a JimushoID and a NaibuID. It runs
' fixed SQL through the DacBase ExecUpdate helpers, and it reads or rewrites whole tables through
' other INkyDac data-access objects. The two Update methods each run an ordered chain of
' statements, each built in a fresh StringBuilder and ParameterCollection and sent either on the
' caller's connection and transaction or through the overload that takes no connection. The
' GetData methods merge the SelectInfo results of a fixed list of data-access objects into one
' DataSet. SetData writes a DataSet back by delete-then-insert per table, all inside one
' transaction, and no instance state is kept between calls.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text

''' <summary>
''' 給与顧問先システムの変換に関するデータアクセスクラス
''' </summary>
''' <remarks></remarks>
''' 
<ClassVersion("12.1.0")> _
Public Class NkyConvertKomonsakiDac
    Inherits DacBase

    ''' <summary>
    ''' Ver.20101015の修正データ変換更新処理
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>Ver.20101015</remarks>
    ''' 
    Public Function Update20101015(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal UserID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Boolean
        ' Runs five statements for one client in a fixed order: it recomputes the flags on
        ' M_NkyBasicInfo, fills NULL ShikyuHasuShori values, resets YakushokuKbn on
        ' M_NkyShainHoken, then deletes and re-inserts one M_NkyDataKoumoku row. It never returns
        ' False; Return True is reached only after every ExecUpdate call has come back. When con
        ' is Nothing, each statement goes through the overload without a connection, and this
        ' method opens no transaction of its own. So any all-or-nothing behaviour across the five
        ' statements depends on the caller passing con and trans. DataVersion is handed unchanged
        ' to every ExecUpdate call.
        Dim param As ParameterCollection
        Dim sql As StringBuilder
        Dim strSql As String

        '基本情報.事務所マスタの更新処理
        'Ver.20101015
        param = New ParameterCollection
        ' Each statement gets a new StringBuilder and ParameterCollection, so no SQL text or
        ' parameter carries over from the statement before; reusing the builder would append to
        ' the previous text.
        sql = New StringBuilder
        '更新sql文(事務所マスタ)
        'Ver.20101015
        sql.Append("UPDATE M_NkyBasicInfo ")
        ' The flag becomes '1' only when all three tests hold. Because Kekkin and Fushuro are LEFT
        ' JOINs, a missing row yields a NULL UchiwakeName, the equality is not true, and the ELSE
        ' gives '0'. Example: KyuyoShiharaiKbn '1' with a Kekkin row named as tested but no
        ' Fushuro row gives '0'. The same case with both rows present and named as tested gives
        ' '1'.
        sql.Append("SET JyuminzeiChoshuStartKbn = ")
        sql.Append("      CASE WHEN ((M_NkyBasicInfo.KyuyoShiharaiKbn = '1') AND (Kekkin.UchiwakeName = '欠勤') ")
        sql.Append("      AND (Fushuro.UchiwakeName = '不就労')) THEN '1' ELSE '0' END ")
        ' AllReCalcKbn and the '20101015' UpdateVersion are written to every matched
        ' M_NkyBasicInfo row, whatever the CASE above returned.
        sql.Append("    ,AllReCalcKbn = '0' ")
        sql.Append("    ,UpdateVersion = '20101015' ")
        sql.Append("    ,LastUpdateUserID = @UserID ")
        sql.Append("    ,LastUpdateTime = GETDATE() ")
        sql.Append("FROM M_NkyBasicInfo ")
        ' Each alias is pinned to one calculation row by fixed KoyouKbnID, KoumokuKbn, KoumokuID
        ' and KeisanShikiID values; Kekkin and Fushuro differ only in KoumokuID, 1 against 2.
        sql.Append("  LEFT JOIN M_NkyKyuyoKeisanUchiwake Kekkin ")
        sql.Append("  ON M_NkyBasicInfo.JimushoID = Kekkin.JimushoID ")
        sql.Append("  AND M_NkyBasicInfo.NaibuID = Kekkin.NaibuID ")
        sql.Append("  AND Kekkin.KoyouKbnID = 1 ")
        sql.Append("  AND Kekkin.KoumokuKbn = '3' ")
        sql.Append("  AND Kekkin.KoumokuID = 1 ")
        sql.Append("  AND Kekkin.KeisanShikiID = '1' ")
        'Ver.20101015 再改造 給与計算欠勤はマスタのINは必ず１、不就労は必ず2で起動時に変換処理を入れる ADD START
        sql.Append("   LEFT JOIN M_NkyKyuyoKeisanUchiwake Fushuro ")
        'Ver.20101015 再改造 給与計算欠勤はマスタのINは必ず１、不就労は必ず2で起動時に変換処理を入れる ADD END
        sql.Append("  ON M_NkyBasicInfo.JimushoID = Fushuro.JimushoID ")
        sql.Append("  AND M_NkyBasicInfo.NaibuID = Fushuro.NaibuID ")
        sql.Append("  AND Fushuro.KoyouKbnID = 1 ")
        sql.Append("  AND Fushuro.KoumokuKbn = '3' ")
        sql.Append("  AND Fushuro.KoumokuID = 2 ")
        sql.Append("  AND Fushuro.KeisanShikiID = '1' ")
        ' Only the M_NkyBasicInfo row of the given client is updated; since both joins are LEFT
        ' JOINs, that row is updated even when neither calculation row exists.
        sql.Append("  WHERE (M_NkyBasicInfo.JimushoID = @JimushoID) AND (M_NkyBasicInfo.NaibuID = @NaibuID) ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)
        ' A Nothing con selects the overload that takes no connection; otherwise con and trans are
        ' passed together as given, with trans passed along even if it is Nothing.
        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        '給与計算内訳の更新処理
        param = New ParameterCollection
        sql = New StringBuilder
        ' Only rows whose ShikyuHasuShori is still NULL receive '3', so values already set are
        ' kept and running this step a second time changes no rows.
        sql.Append("UPDATE M_NkyKyuyoKeisanUchiwake ")
        sql.Append("SET ShikyuHasuShori = '3' ")
        sql.Append("    ,LastUpdateUserID = @UserID ")
        sql.Append("    ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append("  AND (ShikyuHasuShori IS NULL) ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)
        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        '社員保険の更新処理
        param = New ParameterCollection
        sql = New StringBuilder
        ' Unlike the previous step, this one has no condition on the current value: every
        ' M_NkyShainHoken row of the client gets YakushokuKbn '0', overwriting whatever was
        ' stored.
        sql.Append("UPDATE M_NkyShainHoken ")
        sql.Append("SET YakushokuKbn = '0' ")
        sql.Append("    ,LastUpdateUserID = @UserID ")
        sql.Append("    ,LastUpdateTime = GETDATE() ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)
        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        'データ項目マスタの更新処理
        'Ver.18.3 1453 削除処理に条件追加(データ項目区分)
        param = New ParameterCollection
        sql = New StringBuilder
        ' Deleting the row with the same DataKoumokuKbn, DataKoumokuID and DataSubKoumokuID before
        ' the INSERT below lets the pair run again without leaving two copies of the row. The
        ' DataKoumokuKbn condition keeps rows that have ID 49 under other kinds untouched. The two
        ' statements must stay in this order.
        sql.Append("DELETE FROM M_NkyDataKoumoku ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append("  AND (DataKoumokuKbn = '03') AND (DataKoumokuID = 49) AND (DataSubKoumokuID = 0) ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)
        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        param = New ParameterCollection
        sql = New StringBuilder
        ' Adds one definition row with fixed values: kind '03', ID 49, sub ID 0, the fixed
        ' StartYmd and EndYmd literals, and DataKoumokuTable and DataKoumokuColumn naming
        ' M_NkyShainHoken.KoyouHihokenshaCode3. HyojiJunjo reuses 49, the same number as
        ' DataKoumokuID. The three key literals must stay equal to those in the DELETE above, or
        ' reruns would stack rows.
        sql.Append("INSERT INTO  M_NkyDataKoumoku ")
        sql.Append("     ( JimushoID ")
        sql.Append("      , NaibuID ")
        sql.Append("      , DataKoumokuKbn ")
        sql.Append("      , DataKoumokuID ")
        sql.Append("      , DataSubKoumokuID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      , DataKoumokuName ")
        sql.Append("      , DataKoumokuTable ")
        sql.Append("      , DataKoumokuColumn ")
        sql.Append("      , DataKoumokuUpdateFlg ")
        sql.Append("      , HyojiJunjo ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime) ")
        sql.Append("VALUES ")
        sql.Append("     ( @JimushoID ")
        sql.Append("      , @NaibuID ")
        sql.Append("      , '03' ")
        sql.Append("      , 49 ")
        sql.Append("      , 0 ")
        sql.Append("      , '00000000' ")
        sql.Append("      , '99999999' ")
        sql.Append("      , '雇用保険被保険者番号３' ")
        sql.Append("      , 'M_NkyShainHoken' ")
        sql.Append("      , 'KoyouHihokenshaCode3' ")
        sql.Append("      , 1 ")
        sql.Append("      , 49 ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE()) ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)
        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        ' Always True; no statement result is inspected.
        Return True
    End Function

    ''' <summary>
    ''' Ver.20110131の修正データ変換更新処理
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>Ver.20110131</remarks>
    ''' 
    Public Function Update20110131(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal UserID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal IsDataIko As Boolean = False) As Boolean
        ' Recalculates KazeiTaisho and HikazeiTaisho on salary and bonus detail rows and on their
        ' header rows, then stamps the client's version. When IsDataIko is True, the whole
        ' recalculation is skipped and only the final M_NkyBasicInfo stamp runs. Otherwise, salary
        ' data goes through a header clear, three detail rewrites and a header re-sum, and bonus
        ' data goes through a header clear, one detail rewrite and a re-sum. Within each chain the
        ' order matters, because later statements overwrite or sum what earlier ones wrote. It
        ' returns True whenever it reaches the end.
        Dim param As ParameterCollection
        Dim sql As StringBuilder
        Dim strSql As String

        ' With IsDataIko True, the salary and bonus tables below keep their current amounts.
        If Not IsDataIko Then
            '給与控除明細.課税対象額/非課税対象額のクリア
            param = New ParameterCollection
            sql = New StringBuilder
            sql.Append("UPDATE T_NkyKyuyoMeisai ")
            sql.Append("SET KazeiTaisho = NULL ")
            sql.Append("    ,HikazeiTaisho = NULL ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyKyuyoMeisai ")
            sql.Append("INNER JOIN ")
            ' C_Update lists the header keys (JimushoID, NaibuID, Tsuki, Kai, KanriID) whose
            ' detail rows have no KoumokuSetteichiKbn of 0 and at least one non-NULL amount, and
            ' only those headers are set to NULL here. Headers left non-NULL are skipped by the
            ' re-sum at the end of this chain, so this clear decides which header totals get
            ' rebuilt. Example: a header whose details all have KoumokuSetteichiKbn 1, one of them
            ' with KazeiTaisho 500, is cleared; a header with any detail at KoumokuSetteichiKbn 0
            ' is not.
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyKyuyoMeisai ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyKyuyoMeisaiShikyu C_Check1 ")
            sql.Append("    WHERE C_Check1.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
            sql.Append("    AND C_Check1.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
            sql.Append("    AND C_Check1.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
            sql.Append("    AND C_Check1.Kai = T_NkyKyuyoMeisai.Kai ")
            sql.Append("    AND C_Check1.KanriID = T_NkyKyuyoMeisai.KanriID ")
            sql.Append("    AND C_Check1.KoumokuSetteichiKbn = 0) ")
            sql.Append("  AND EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyKyuyoMeisaiShikyu C_Check2 ")
            sql.Append("    WHERE C_Check2.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
            sql.Append("    AND C_Check2.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
            sql.Append("    AND C_Check2.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
            sql.Append("    AND C_Check2.Kai = T_NkyKyuyoMeisai.Kai ")
            sql.Append("    AND C_Check2.KanriID = T_NkyKyuyoMeisai.KanriID ")
            ' This EXISTS test leaves out headers whose detail amounts are all NULL; such headers
            ' are not cleared here, though the re-sum still fills them if their own two amounts
            ' are already NULL.
            sql.Append("    AND (C_Check2.KazeiTaisho IS NOT NULL OR C_Check2.HikazeiTaisho IS NOT NULL)) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyKyuyoMeisai.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyKyuyoMeisai.KanriID ")
            sql.Append("WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisai.NaibuID = @NaibuID ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            '給与支給明細のUpdate処理
            ' 支給（項目属性コード=002の項目）
            param = New ParameterCollection
            sql = New StringBuilder
            sql.Append("UPDATE T_NkyKyuyoMeisaiShikyu ")
            sql.Append("SET KazeiTaisho = ")
            ' For KoumokuZokuseiCode '002', the set value is split against the Hikazei amount of
            ' the employee's M_NkyTsukinKbn row: up to that amount is non-taxable and the rest is
            ' taxable. Example: a value of 25000 with Hikazei 20000 gives KazeiTaisho 5000 and
            ' HikazeiTaisho 20000, while 15000 gives 0 and 15000. NULLs count as 0, so with no
            ' M_NkyTsukinKbn row a value of 15000 gives 15000 and 0. A negative value such as -500
            ' against a limit of 20000 lands wholly in HikazeiTaisho.
            sql.Append("      CASE WHEN ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) <= ISNULL(M_NkyTsukinKbn.Hikazei, 0) THEN 0 ")
            sql.Append("      ELSE ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) - ISNULL(M_NkyTsukinKbn.Hikazei, 0) END ")
            sql.Append("    ,HikazeiTaisho = ")
            sql.Append("      CASE WHEN ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) <= ISNULL(M_NkyTsukinKbn.Hikazei, 0) ")
            sql.Append("      THEN ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) ")
            sql.Append("      ELSE ISNULL(M_NkyTsukinKbn.Hikazei, 0) END ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("INNER JOIN ")
            ' Unlike the header clear, this filter only requires that no detail row of the same
            ' header key has KoumokuSetteichiKbn 0. Every detail row of such a key is rewritten,
            ' whether or not its header was cleared, and the same filter is repeated in the next
            ' two statements.
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyKyuyoMeisaiShikyu C_Check ")
            sql.Append("    WHERE C_Check.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("    AND C_Check.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("    AND C_Check.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("    AND C_Check.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("    AND C_Check.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("    AND C_Check.KoumokuSetteichiKbn = 0) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            ' The INNER JOIN to M_NkyShainInfo leaves detail rows without an employee row
            ' unchanged. The LEFT JOIN to M_NkyTsukinKbn, matched on JimushoID and TsukinKbnID,
            ' lets employees without a match through with a Hikazei of 0.
            sql.Append("INNER JOIN M_NkyShainInfo ")
            sql.Append("  ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND M_NkyShainInfo.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND M_NkyShainInfo.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("LEFT JOIN M_NkyTsukinKbn ")
            sql.Append("  ON M_NkyTsukinKbn.JimushoID = M_NkyShainInfo.JimushoID ")
            sql.Append("  AND M_NkyTsukinKbn.TsukinKbnID = M_NkyShainInfo.TsukinKbnID ")
            sql.Append("WHERE T_NkyKyuyoMeisaiShikyu.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisaiShikyu.NaibuID = @NaibuID ")
            ' This statement takes only code '002' and the next takes codes other than '002', so a
            ' row in scope is written by at most one of the two; rows with a NULL
            ' KoumokuZokuseiCode match neither.
            sql.Append("  AND T_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCode = '002' ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If
            ' 支給（項目属性コード=002以外の項目）
            param = New ParameterCollection
            sql = New StringBuilder
            sql.Append("UPDATE T_NkyKyuyoMeisaiShikyu ")
            sql.Append("SET KazeiTaisho = ")
            ' For other KoumokuZokuseiCode values, the whole amount goes to one side by KazeiKbn:
            ' '1' puts it all in KazeiTaisho and '0' puts it all in HikazeiTaisho. Any other
            ' KazeiKbn, including NULL, writes 0 to both. Example: a value of 3000 with KazeiKbn
            ' '1' gives 3000 and 0. Detail rows with no M_NkyKyuyoShikyu row matching on
            ' KoumokuKbn and KoumokuID are not updated.
            sql.Append("      CASE WHEN M_NkyKyuyoShikyu.KazeiKbn = '1' THEN ")
            sql.Append("      ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) ELSE 0 END ")
            sql.Append("    ,HikazeiTaisho = ")
            sql.Append("      CASE WHEN M_NkyKyuyoShikyu.KazeiKbn = '0' THEN ")
            sql.Append("      ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) ELSE 0 END ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyKyuyoMeisaiShikyu C_Check ")
            sql.Append("    WHERE C_Check.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("    AND C_Check.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("    AND C_Check.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("    AND C_Check.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("    AND C_Check.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("    AND C_Check.KoumokuSetteichiKbn = 0) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("INNER JOIN M_NkyKyuyoShikyu ")
            sql.Append("  ON M_NkyKyuyoShikyu.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND M_NkyKyuyoShikyu.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND M_NkyKyuyoShikyu.KoumokuKbn = T_NkyKyuyoMeisaiShikyu.KoumokuKbn ")
            sql.Append("  AND M_NkyKyuyoShikyu.KoumokuID = T_NkyKyuyoMeisaiShikyu.KoumokuID ")
            sql.Append("WHERE T_NkyKyuyoMeisaiShikyu.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisaiShikyu.NaibuID = @NaibuID ")
            sql.Append("  AND T_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCode <> '002' ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            ' 支給（勤怠に非課税の項目がある場合）
            param = New ParameterCollection
            sql = New StringBuilder
            sql.Append("UPDATE T_NkyKyuyoMeisaiShikyu ")
            ' Runs after the two statements above and overwrites their result for some detail
            ' rows. These are rows that have an attendance row in T_NkyKyuyoMeisaiKintai with the
            ' same header key and the same trimmed display name, where an M_NkyKyuyoTanka row of
            ' that name has a non-zero Hikazei. The non-taxable cap is the absolute attendance
            ' value times 4000. The split works on absolute amounts, and the sign of the set value
            ' is put back on both parts. Example: a value of 10000 with attendance 2 gives a cap
            ' of 8000, so 2000 and 8000; a value of -6000 with attendance 2 gives 0 and -6000.
            sql.Append("SET KazeiTaisho = CASE WHEN ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) >= 0 THEN 1 ELSE -1 END * ")
            sql.Append("      CASE WHEN ABS(ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0)) <= ABS(ISNULL(T_NkyKyuyoMeisaiKintai.KoumokuSetteichi, 0)) * 4000 THEN 0 ")
            sql.Append("      ELSE ABS(ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0)) - ABS(ISNULL(T_NkyKyuyoMeisaiKintai.KoumokuSetteichi, 0)) * 4000 END ")
            sql.Append("    ,HikazeiTaisho = CASE WHEN ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0) >= 0 THEN 1 ELSE -1 END * ")
            sql.Append("      CASE WHEN ABS(ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0)) <= ABS(ISNULL(T_NkyKyuyoMeisaiKintai.KoumokuSetteichi, 0)) * 4000 ")
            sql.Append("      THEN ABS(ISNULL(T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi, 0)) ")
            sql.Append("      ELSE ABS(ISNULL(T_NkyKyuyoMeisaiKintai.KoumokuSetteichi, 0)) * 4000 END ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyKyuyoMeisaiShikyu C_Check ")
            sql.Append("    WHERE C_Check.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("    AND C_Check.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("    AND C_Check.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("    AND C_Check.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("    AND C_Check.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("    AND C_Check.KoumokuSetteichiKbn = 0) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            sql.Append("INNER JOIN T_NkyKyuyoMeisaiKintai ")
            sql.Append("  ON T_NkyKyuyoMeisaiKintai.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisaiKintai.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND T_NkyKyuyoMeisaiKintai.Tsuki = T_NkyKyuyoMeisaiShikyu.Tsuki ")
            sql.Append("  AND T_NkyKyuyoMeisaiKintai.Kai = T_NkyKyuyoMeisaiShikyu.Kai ")
            sql.Append("  AND T_NkyKyuyoMeisaiKintai.KanriID = T_NkyKyuyoMeisaiShikyu.KanriID ")
            ' Only the presence of a non-zero Hikazei on M_NkyKyuyoTanka is tested; its amount
            ' plays no part in the calculation above.
            sql.Append("INNER JOIN M_NkyKyuyoTanka ")
            sql.Append("  ON M_NkyKyuyoTanka.JimushoID = T_NkyKyuyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND M_NkyKyuyoTanka.NaibuID = T_NkyKyuyoMeisaiShikyu.NaibuID ")
            ' RTRIM on both sides lets names that differ only by trailing spaces still match.
            sql.Append("  AND RTRIM(M_NkyKyuyoTanka.KoumokuName) = RTRIM(T_NkyKyuyoMeisaiKintai.KoumokuDisplayName) ")
            sql.Append("  AND ISNULL(M_NkyKyuyoTanka.Hikazei, 0) <> 0 ")
            sql.Append("WHERE T_NkyKyuyoMeisaiShikyu.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisaiShikyu.NaibuID = @NaibuID ")
            ' This condition ties the attendance row to the detail row by display name; the join
            ' above ties them only by header key.
            sql.Append("  AND RTRIM(T_NkyKyuyoMeisaiShikyu.KoumokuDisplayName) = RTRIM(T_NkyKyuyoMeisaiKintai.KoumokuDisplayName) ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            param = New ParameterCollection
            sql = New StringBuilder
            sql.Append("UPDATE T_NkyKyuyoMeisai ")
            ' Rebuilds header totals from detail rows whose KoumokuLayoutID lies in 201 to 224
            ' inclusive, summed per header key; ISNULL turns an all-NULL sum into 0. Example: two
            ' detail rows with 2000/8000 and 3000/0 give a header of 5000 and 8000. Only headers
            ' whose two amounts are both NULL are written, which covers those cleared at the start
            ' of the chain. Headers with no detail row in that range find no C_Sum row and stay
            ' NULL.
            sql.Append("SET KazeiTaisho = ISNULL(C_Sum.KazeiTaisho, 0) ")
            sql.Append("    ,HikazeiTaisho = ISNULL(C_Sum.HikazeiTaisho, 0) ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyKyuyoMeisai ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, SUM(KazeiTaisho) AS KazeiTaisho, SUM(HikazeiTaisho) AS HikazeiTaisho ")
            sql.Append("  FROM T_NkyKyuyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("  AND NaibuID = @NaibuID ")
            ' Detail rows outside layout IDs 201 to 224 keep the amounts written above but never
            ' count toward the header total.
            sql.Append("  AND KoumokuLayoutID BETWEEN 201 AND 224 ")
            sql.Append("  GROUP BY JimushoID, NaibuID, Tsuki, Kai, KanriID ")
            sql.Append("  ) C_Sum ")
            sql.Append("  ON C_Sum.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
            sql.Append("  AND C_Sum.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
            sql.Append("  AND C_Sum.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
            sql.Append("  AND C_Sum.Kai = T_NkyKyuyoMeisai.Kai ")
            sql.Append("  AND C_Sum.KanriID = T_NkyKyuyoMeisai.KanriID ")
            sql.Append("WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyKyuyoMeisai.NaibuID = @NaibuID ")
            sql.Append("  AND T_NkyKyuyoMeisai.KazeiTaisho IS NULL ")
            sql.Append("  AND T_NkyKyuyoMeisai.HikazeiTaisho IS NULL ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            '賞与明細情報.課税対象額/非課税対象額のクリア
            param = New ParameterCollection
            sql = New StringBuilder
            ' Same clear as for salary headers, applied to T_NkyShoyoMeisai with its
            ' T_NkyShoyoMeisaiShikyu detail rows as the test source.
            sql.Append("UPDATE T_NkyShoyoMeisai ")
            sql.Append("SET KazeiTaisho = NULL ")
            sql.Append("    ,HikazeiTaisho = NULL ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyShoyoMeisai ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyShoyoMeisai ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyShoyoMeisaiShikyu C_Check1 ")
            sql.Append("    WHERE C_Check1.JimushoID = T_NkyShoyoMeisai.JimushoID ")
            sql.Append("    AND C_Check1.NaibuID = T_NkyShoyoMeisai.NaibuID ")
            sql.Append("    AND C_Check1.Tsuki = T_NkyShoyoMeisai.Tsuki ")
            sql.Append("    AND C_Check1.Kai = T_NkyShoyoMeisai.Kai ")
            sql.Append("    AND C_Check1.KanriID = T_NkyShoyoMeisai.KanriID ")
            sql.Append("    AND C_Check1.KoumokuSetteichiKbn = 0) ")
            sql.Append("  AND EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyShoyoMeisaiShikyu C_Check2 ")
            sql.Append("    WHERE C_Check2.JimushoID = T_NkyShoyoMeisai.JimushoID ")
            sql.Append("    AND C_Check2.NaibuID = T_NkyShoyoMeisai.NaibuID ")
            sql.Append("    AND C_Check2.Tsuki = T_NkyShoyoMeisai.Tsuki ")
            sql.Append("    AND C_Check2.Kai = T_NkyShoyoMeisai.Kai ")
            sql.Append("    AND C_Check2.KanriID = T_NkyShoyoMeisai.KanriID ")
            sql.Append("    AND (C_Check2.KazeiTaisho IS NOT NULL OR C_Check2.HikazeiTaisho IS NOT NULL)) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyShoyoMeisai.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyShoyoMeisai.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyShoyoMeisai.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyShoyoMeisai.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyShoyoMeisai.KanriID ")
            sql.Append("WHERE T_NkyShoyoMeisai.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyShoyoMeisai.NaibuID = @NaibuID ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            '賞与支給明細のUpdate処理
            param = New ParameterCollection
            sql = New StringBuilder
            ' Bonus detail rows get only the KazeiKbn split, with the same '1', '0' and
            ' other-value outcomes as the salary statement; there is no '002' or attendance step
            ' for them. The derived-table filter again requires that no detail row of the header
            ' key has KoumokuSetteichiKbn 0.
            sql.Append("UPDATE T_NkyShoyoMeisaiShikyu ")
            sql.Append("SET KazeiTaisho = ")
            sql.Append("      CASE WHEN M_NkyShoyoShikyu.KazeiKbn = '1' THEN ")
            sql.Append("      ISNULL(T_NkyShoyoMeisaiShikyu.KoumokuSetteichi, 0) ELSE 0 END ")
            sql.Append("    ,HikazeiTaisho = ")
            sql.Append("      CASE WHEN M_NkyShoyoShikyu.KazeiKbn = '0' THEN ")
            sql.Append("      ISNULL(T_NkyShoyoMeisaiShikyu.KoumokuSetteichi, 0) ELSE 0 END ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyShoyoMeisaiShikyu ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT DISTINCT JimushoID, NaibuID, Tsuki, Kai, KanriID FROM T_NkyShoyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")
            sql.Append("  AND NOT EXISTS ")
            sql.Append("    (SELECT * FROM T_NkyShoyoMeisaiShikyu C_Check ")
            sql.Append("    WHERE C_Check.JimushoID = T_NkyShoyoMeisaiShikyu.JimushoID ")
            sql.Append("    AND C_Check.NaibuID = T_NkyShoyoMeisaiShikyu.NaibuID ")
            sql.Append("    AND C_Check.Tsuki = T_NkyShoyoMeisaiShikyu.Tsuki ")
            sql.Append("    AND C_Check.Kai = T_NkyShoyoMeisaiShikyu.Kai ")
            sql.Append("    AND C_Check.KanriID = T_NkyShoyoMeisaiShikyu.KanriID ")
            sql.Append("    AND C_Check.KoumokuSetteichiKbn = 0) ")
            sql.Append("  ) C_Update ")
            sql.Append("  ON C_Update.JimushoID = T_NkyShoyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND C_Update.NaibuID = T_NkyShoyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND C_Update.Tsuki = T_NkyShoyoMeisaiShikyu.Tsuki ")
            sql.Append("  AND C_Update.Kai = T_NkyShoyoMeisaiShikyu.Kai ")
            sql.Append("  AND C_Update.KanriID = T_NkyShoyoMeisaiShikyu.KanriID ")
            sql.Append("INNER JOIN M_NkyShoyoShikyu ")
            sql.Append("  ON M_NkyShoyoShikyu.JimushoID = T_NkyShoyoMeisaiShikyu.JimushoID ")
            sql.Append("  AND M_NkyShoyoShikyu.NaibuID = T_NkyShoyoMeisaiShikyu.NaibuID ")
            sql.Append("  AND M_NkyShoyoShikyu.KoumokuKbn = T_NkyShoyoMeisaiShikyu.KoumokuKbn ")
            sql.Append("  AND M_NkyShoyoShikyu.KoumokuID = T_NkyShoyoMeisaiShikyu.KoumokuID ")
            sql.Append("WHERE T_NkyShoyoMeisaiShikyu.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyShoyoMeisaiShikyu.NaibuID = @NaibuID ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If

            param = New ParameterCollection
            sql = New StringBuilder
            ' Same re-sum as for salary headers: layout IDs 201 to 224, written only to bonus
            ' headers with both amounts NULL.
            sql.Append("UPDATE T_NkyShoyoMeisai ")
            sql.Append("SET KazeiTaisho = ISNULL(C_Sum.KazeiTaisho, 0) ")
            sql.Append("    ,HikazeiTaisho = ISNULL(C_Sum.HikazeiTaisho, 0) ")
            sql.Append("    ,LastUpdateUserID = @UserID ")
            sql.Append("    ,LastUpdateTime = GETDATE() ")
            sql.Append("FROM T_NkyShoyoMeisai ")
            sql.Append("INNER JOIN ")
            sql.Append("  (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, SUM(KazeiTaisho) AS KazeiTaisho, SUM(HikazeiTaisho) AS HikazeiTaisho ")
            sql.Append("  FROM T_NkyShoyoMeisaiShikyu ")
            sql.Append("  WHERE JimushoID = @JimushoID ")
            sql.Append("  AND NaibuID = @NaibuID ")
            sql.Append("  AND KoumokuLayoutID BETWEEN 201 AND 224 ")
            sql.Append("  GROUP BY JimushoID, NaibuID, Tsuki, Kai, KanriID ")
            sql.Append("  ) C_Sum ")
            sql.Append("  ON C_Sum.JimushoID = T_NkyShoyoMeisai.JimushoID ")
            sql.Append("  AND C_Sum.NaibuID = T_NkyShoyoMeisai.NaibuID ")
            sql.Append("  AND C_Sum.Tsuki = T_NkyShoyoMeisai.Tsuki ")
            sql.Append("  AND C_Sum.Kai = T_NkyShoyoMeisai.Kai ")
            sql.Append("  AND C_Sum.KanriID = T_NkyShoyoMeisai.KanriID ")
            sql.Append("WHERE T_NkyShoyoMeisai.JimushoID = @JimushoID ")
            sql.Append("  AND T_NkyShoyoMeisai.NaibuID = @NaibuID ")
            sql.Append("  AND T_NkyShoyoMeisai.KazeiTaisho IS NULL ")
            sql.Append("  AND T_NkyShoyoMeisai.HikazeiTaisho IS NULL ")
            strSql = sql.ToString
            'パラメータの設定
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@UserID", UserID)
            If con Is Nothing Then
                Me.ExecUpdate(strSql, param, DataVersion)
            Else
                Me.ExecUpdate(con, trans, strSql, param, DataVersion)
            End If
        End If

        '基本情報のバージョン変更
        param = New ParameterCollection
        sql = New StringBuilder
        ' Runs whether or not IsDataIko skipped the recalculation, so the '20110131' stamp is
        ' written in both cases.
        sql.Append("UPDATE M_NkyBasicInfo ")
        sql.Append("SET UpdateVersion = '20110131' ")
        sql.Append("    ,LastUpdateUserID = @UserID ")
        sql.Append("    ,LastUpdateTime = GETDATE() ")
        sql.Append("FROM M_NkyBasicInfo ")
        sql.Append("WHERE M_NkyBasicInfo.JimushoID = @JimushoID ")
        sql.Append("  AND M_NkyBasicInfo.NaibuID = @NaibuID ")
        strSql = sql.ToString
        'パラメータの設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@UserID", UserID)

        If con Is Nothing Then
            Me.ExecUpdate(strSql, param, DataVersion)
        Else
            Me.ExecUpdate(con, trans, strSql, param, DataVersion)
        End If

        ' Always True when reached.
        Return True
    End Function


    ''' <summary>データセットを取得します。</summary>
    ''' <returns>データセット</returns>
    Public Function GetData(ByVal UserContext As UserContextData) As DataSet
        ' Reads five tables for the user's client and merges them into one DataSet in call order.
        ' The first failure stops the sequence and is rethrown as Pap05DBException with the
        ' original as the inner exception, so callers see one exception type and never receive a
        ' partly filled set.
        Dim resultData As New DataSet
        Try
            Me.SelectDataEach(resultData, New NkyBasicInfoDac, UserContext)
            Me.SelectDataEach(resultData, New NkyShainInfoDac, UserContext)
            Me.SelectDataEach(resultData, New NkyShainHaigushaDac, UserContext)
            Me.SelectDataEach(resultData, New NkyShainFuyoshaDac, UserContext)
            Me.SelectDataEach(resultData, New NkyShainFuyoNinzuDac, UserContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>データセットを取得します。</summary>
    ''' <returns>データセット</returns>
    Public Function GetData20110731(ByVal userContext As UserContextData) As DataSet
        ' Same pattern as GetData, with the basic info, salary detail, bonus detail and output
        ' style readers.
        Dim resultData As New DataSet
        Try
            Me.SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
            Me.SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
            Me.SelectDataEach(resultData, New NkyOutputStyleDac, userContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>データセットを取得します。</summary>
    ''' <returns>データセット</returns>
    Public Function GetData20111219(ByVal userContext As UserContextData) As DataSet
        ' Same pattern with a longer reader list. The list layout is read twice, once through
        ' NkyKyuyoListLayoutDac.SelectInfo and once through SelectDataEachListLayout, and both
        ' results are merged into resultData.
        Dim resultData As New DataSet
        Try
            Me.SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoListLayoutDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoTankaDac, userContext)
            Me.SelectDataEach(resultData, New NkyKoyouKbnDac, userContext)
            Me.SelectDataEach(resultData, New NkyKoyouKbnCalenderDac, userContext)
            Me.SelectDataEach(resultData, New NkyOutputStyleDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoShikyuDac, userContext)
            Me.SelectDataEach(resultData, New NkyKyuyoKojoDac, userContext)
            Me.SelectDataEachListLayout(resultData, userContext)
            Me.SelectDataEach(resultData, New NkyRyoritsuDac, userContext)
            Me.SelectDataEach(resultData, New NkyShainToukyuRirekiDac, userContext)
            Me.SelectDataEach(resultData, New NkyShainRyoritsuDac, userContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    ''' <summary>
    ''' データセットを取得します
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>データセット</returns>
    ''' <remarks>ユーザーコンテキストから事務所ID、コントロールユーザーIDを取得しデータアクセスクラスにに渡す</remarks>
    Public Function GetData20121213Iko(ByVal userContext As UserContextData) As DataSet
        ' Reads the fuller set of tables for the client in the order of the numbered comments
        ' below; every reader gets the same JimushoID, NaibuID and SubSystemVersion from
        ' userContext through SelectDataEach. Calls written with and without Me. behave the same,
        ' since both reach the private SelectDataEach of this class.
        Dim resultData As New DataSet
        Try
            '１．事務所情報の取得 
            SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            'Ver.15.1 0503 出力スタイル取得処理追加
            Me.SelectDataEach(resultData, New NkyOutputStyleDac, userContext)
            '２．M_NkyShahoSanteiを取得
            SelectDataEach(resultData, New NkyShahoSanteiDac, userContext)

            '３．ユーザー定義条件（データ項目定義）を取得
            SelectDataEach(resultData, New NkyDataKoumokuDac, userContext)

            '４．社員管理情報を取得
            SelectDataEach(resultData, New NkyShainInfoDac, userContext)

            '５．扶養義務者情報の取得
            SelectDataEach(resultData, New NkyShainHaigushaDac, userContext)

            '６．被扶養者情報の取得
            SelectDataEach(resultData, New NkyShainFuyoshaDac, userContext)

            '７．社員役職履歴情報の取得
            SelectDataEach(resultData, New NkyYakushokuDac, userContext)

            '８．社員保険情報の取得
            SelectDataEach(resultData, New NkyShainHokenDac, userContext)

            '９．社員加入履歴情報の取得
            SelectDataEach(resultData, New NkyShainKanyuRirekiDac, userContext)

            '１０．T_NkyKyuyoMeisaiのGet処理 
            SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)

            '１１．賞与明細の取得
            SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)

            '１２．社員扶養人数データの取得 
            SelectDataEach(resultData, New NkyShainFuyoNinzuDac, userContext)

            '１４．M_NkyRyoritsu（級料率情報）の取得
            SelectDataEach(resultData, New NkyRyoritsuDac, userContext)

            '１５．M_NkyToukyuRirekiの取得
            SelectDataEach(resultData, New NkyShainToukyuRirekiDac, userContext)

            '１６．M_NkyGensen（源泉徴収情報）を取得
            SelectDataEach(resultData, New NkyGensenDac, userContext)

            '１７．M_NkyKyuyoTanka（項目単価マスタ）の取得
            SelectDataEach(resultData, New NkyKyuyoTankaDac, userContext)

            '１９．M_NkyShainTsukinTeiki（社員月額定期情報）を取得
            SelectDataEach(resultData, New NkyShainTsukinTeikiDac, userContext)

            '２０．級料率管理情報(M_NkyShainRyoritsu)の取得
            SelectDataEach(resultData, New NkyShainRyoritsuDac, userContext)

            '２１．根拠情報(M_NkyHoken）の取得
            SelectDataEach(resultData, New NkyHokenDac, userContext)

            '２２．給与表控除表(M_NkyKyuyoKojo)の取得   '2013.02.01
            SelectDataEach(resultData, New NkyKyuyoKojoDac, userContext)

            '２３．社員住民税情報(M_NkyShainJyuminzei)の取得   '2013.02.01
            SelectDataEach(resultData, New NkyShainJyuminzeiDac, userContext)

            'Ver.17.4 1307 共通料率(M_NkyCommonRyoritsu)の取得   '2013.02.01
            SelectDataEach(resultData, New NkyCommonRyoritsuDac, userContext)

            'Ver.12.1.1 1190 2013.02.04 社員月額定期情報(M_NkyShainTsukinTeiki)の取得
            SelectDataEach(resultData, New NkyShainTsukinTeikiDac, userContext)

            ' Reached only when every reader above succeeded.
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    '2014.01.24 内部ID再採番対応 S
    ''' <summary>データセットを取得します。</summary>        
    ''' <returns>データセット</returns>
    Public Function GetData20131219(ByVal userContext As UserContextData) As DataSet
        ' Reads only the basic-info table, with the same exception wrapping as the other readers.
        Dim resultData As New DataSet
        Try
            SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            Return resultData
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function
    '2014.01.24 内部ID再採番対応 E

    ''' <summary>データから情報を格納します。</summary>
    ''' <param name="ds">データセット</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal UserContext As UserContextData, ByVal ds As DataSet, ByVal ConvertedTable As Hashtable)
        ' Writes ds back to the database for each table named as a key in ConvertedTable,
        ' replacing the client's rows by delete-then-insert on one connection and one transaction.
        ' Tables whose keys are absent are left untouched, and the Hashtable's values are never
        ' read. The order of the If blocks below is the order of the writes.
        Dim con As SqlClient.SqlConnection
        Try
            ' The connection is created from the name "Pap05DB"; if Create throws, con stays
            ' Nothing, which the outer Finally checks before disposing.
            con = Connection.Create("Pap05DB")
            con.Open()

            ' Every DeleteInsertDataEach call below receives this same con and trans, so all
            ' deletes and inserts commit or roll back together.
            Dim trans As SqlClient.SqlTransaction = con.BeginTransaction
            Try
                '基本情報.事務所マスタの存在するテーブルに対する処理
                If ConvertedTable.ContainsKey("M_NkyBasicInfo") Then
                    Me.DeleteInsertDataEach(ds, New NkyBasicInfoDac, UserContext, con, trans)
                End If
                '社員被扶養者情報
                If ConvertedTable.ContainsKey("M_NkyShainFuyosha") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainFuyoshaDac, UserContext, con, trans)
                End If
                '社員扶養人数情報
                If ConvertedTable.ContainsKey("M_NkyShainFuyoNinzu") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainFuyoNinzuDac, UserContext, con, trans)
                End If
                '社員管理情報
                If ConvertedTable.ContainsKey("M_NkyShainInfo") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainInfoDac, UserContext, con, trans)
                End If
                '扶養義務者保険情報
                If ConvertedTable.ContainsKey("M_NkyShainHaigusha") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainHaigushaDac, UserContext, con, trans)
                End If
                '給与控除明細
                If ConvertedTable.ContainsKey("T_NkyKyuyoMeisai") Then
                    Me.DeleteInsertDataEach(ds, New NkyKyuyoMeisaiDac, UserContext, con, trans)
                End If
                '賞与明細情報
                If ConvertedTable.ContainsKey("T_NkyShoyoMeisai") Then
                    Me.DeleteInsertDataEach(ds, New NkyShoyoMeisaiDac, UserContext, con, trans)
                End If
                '出力スタイル設定
                If ConvertedTable.ContainsKey("M_NkyOutputStyle") Then
                    Me.DeleteInsertDataEach(ds, New NkyOutputStyleDac, UserContext, con, trans)
                End If
                'リスト項目設定
                If ConvertedTable.ContainsKey("M_NkyKyuyoListLayout") Then
                    Me.DeleteInsertDataEach(ds, New NkyKyuyoListLayoutDac, UserContext, con, trans)
                End If
                '項目単価マスタ
                If ConvertedTable.ContainsKey("M_NkyKyuyoTanka") Then
                    Me.DeleteInsertDataEach(ds, New NkyKyuyoTankaDac, UserContext, con, trans)
                End If
                '給与用勤怠区分マスタ
                If ConvertedTable.ContainsKey("M_NkyKoyouKbn") Then
                    Me.DeleteInsertDataEach(ds, New NkyKoyouKbnDac, UserContext, con, trans)
                End If
                '給与用勤怠区分カレンダーマスタ
                If ConvertedTable.ContainsKey("M_NkyKoyouKbnCalender") Then
                    Me.DeleteInsertDataEach(ds, New NkyKoyouKbnCalenderDac, UserContext, con, trans)
                End If
                '社員料率管理情報
                If ConvertedTable.ContainsKey("M_NkyShainRyoritsu") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainRyoritsuDac, UserContext, con, trans)
                End If
                '社保査定
                If ConvertedTable.ContainsKey("T_NkyShahoSantei") Then
                    Me.DeleteInsertDataEach(ds, New NkyShahoSanteiDac, UserContext, con, trans)
                End If
                '独自項目定義情報
                If ConvertedTable.ContainsKey("M_NkyDataKoumoku") Then
                    Me.DeleteInsertDataEach(ds, New NkyDataKoumokuDac, UserContext, con, trans)
                End If
                '料率情報
                If ConvertedTable.ContainsKey("M_NkyRyoritsu") Then
                    Me.DeleteInsertDataEach(ds, New NkyRyoritsuDac, UserContext, con, trans)
                End If
                '社員保険情報
                If ConvertedTable.ContainsKey("M_NkyShainHoken") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainHokenDac, UserContext, con, trans)
                End If
                '社員等級履歴情報
                If ConvertedTable.ContainsKey("M_NkyShainToukyuRireki") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainToukyuRirekiDac, UserContext, con, trans)
                End If
                '源泉徴収関連情報
                If ConvertedTable.ContainsKey("M_NkyGensen") Then
                    Me.DeleteInsertDataEach(ds, New NkyGensenDac, UserContext, con, trans)
                End If
                '社員月額定期情報
                If ConvertedTable.ContainsKey("M_NkyShainTsukinTeiki") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainTsukinTeikiDac, UserContext, con, trans)
                End If
                '市町村マスタ  '2013.02.01
                If ConvertedTable.ContainsKey("M_NkyShichoson") Then
                    Me.DeleteInsertDataEach(ds, New NkyShichosonDac, UserContext, con, trans)
                End If
                '社員住民税情報 '2013.02.01
                If ConvertedTable.ContainsKey("M_NkyShainJyuminzei") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainJyuminzeiDac, UserContext, con, trans)
                End If
                'Ver.17.4 1307 共通料率マスタ  '2013.02.01
                If ConvertedTable.ContainsKey("M_NkyCommonRyoritsu") Then
                    Me.DeleteInsertDataEach(ds, New NkyCommonRyoritsuDac, UserContext, con, trans)
                End If
                '社員月額定期情報   '2013.02.04
                If ConvertedTable.ContainsKey("M_NkyShainTsukinTeiki") Then
                    Me.DeleteInsertDataEach(ds, New NkyShainTsukinTeikiDac, UserContext, con, trans)
                End If
                'コミット
                trans.Commit()
                'Hashtableの内容を削除
                ConvertedTable.Clear()
            Catch ex As Exception
                'ロールバック
                trans.Rollback()
                ' The rollback undoes every table written so far in this call. ConvertedTable is
                ' cleared only after Commit, so on failure it still lists all tables for a later
                ' call. SqlException is NotInheritable, so this wrapped exception is not caught
                ' and wrapped again by the outer Catch.
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                ' Closes the connection on both the commit and the rollback paths; the outer
                ' Finally then disposes it.
                If Not con Is Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            ' A SqlException raised before the inner Try, such as from Open or BeginTransaction,
            ' is wrapped here; exceptions of other types raised there pass through unchanged.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        Finally
            If Not con Is Nothing Then
                ' Dispose runs even after the inner Close; con is Nothing here only when
                ' Connection.Create failed.
                con.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>データセットを取得します。</summary>
    Private Sub SelectDataEach(ByVal resultData As DataSet, ByVal dac As INkyDac, ByVal userContext As UserContextData)
        ' Passes the user's JimushoID and Komonsaki.NaibuID, with Nothing for connection and
        ' transaction, and merges whatever DataSet SelectInfo returns into resultData, which the
        ' caller owns and keeps filling across calls.
        resultData.Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' 
    ''' <param name="resultData"></param>
    ''' <param name="userContext"></param>
    Private Sub SelectDataEachListLayout(ByVal resultData As DataSet, ByVal userContext As UserContextData)
        ' Same as SelectDataEach, but calls SelectInfoToGenpon on a new NkyKyuyoListLayoutDac
        ' instead of SelectInfo.
        resultData.Merge(New NkyKyuyoListLayoutDac().SelectInfoToGenpon(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' Deletes the client's rows handled by dac, then inserts the rows from resultData, both on the
    ''' caller's con and trans, with the user's UserID passed to InsertInfo. The delete comes first
    ''' so the inserted rows replace the stored ones rather than adding to them. If resultData is
    ''' Nothing, neither call is made and the table stays as it was.
    ''' </summary>
    Private Sub DeleteInsertDataEach(ByVal resultData As DataSet, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        If Not resultData Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(resultData, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

End Class

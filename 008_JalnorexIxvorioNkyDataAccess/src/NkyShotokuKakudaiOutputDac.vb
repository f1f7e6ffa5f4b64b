' Reads the income-expansion report data from SQL Server for one JimushoID, pairing a NaibuID with
' a next-year NaibuID passed in as yokunenNaibuID. SelectInfoCmmKomonsakiInfo lists the NaibuIDs
' that share a KomonsakiID. The employee query merges employee rows of the two NaibuIDs. The
' salary and bonus queries sum detail amounts per month and KanriID for both NaibuIDs. Each public
' query builds its SQL in a StringBuilder, binds values as parameters, and passes a private
' factory method to ExecSelect, using the caller's connection and transaction when one is given.
' The bonus query needs a single connection because it fills a temporary table before reading it.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Text

''' <summary>  NkyShotokuKakudaiOutputDac クラス(給与所得拡大報告書)
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("12.1.0")> _
Public Class NkyShotokuKakudaiOutputDac
    Inherits DacBase

#Region "メンバー定義"

    ''' <summary>抽出対象年度分を取得するかを指定します。</summary>
    ''' <value>True：する、False：しない</value>
    Public Property IsGetYokunenKomonInfo As Boolean = False

#End Region

#Region "コマンド作成"

    ''' <summary>
    ''' 所得拡大報告書pgm用項目参照（M_CmmKomonsakiInfo）情報を取得します。
    ''' </summary>
    Public Function SelectInfoCmmKomonsakiInfo(ByVal jimushoID As String, ByVal naibuID As Integer _
                                      , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                      , Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT ")
        sql.Append(" Komonsaki.NaibuID ")
        sql.Append(" , Komonsaki.HojinKojinKbn ")
        sql.Append(" , Komonsaki.ZennenNaibuID ")
        ' For HojinKojinKbn 0 the fiscal-year range comes from the Komonsaki row, and for any
        ' other value from the Nky ShoriKbn row. KyuyoFromJigyoNendo carries the ShoriKbn start in
        ' both cases.
        sql.Append("	, CASE Komonsaki.HojinKojinKbn WHEN 0 THEN Komonsaki.FromJigyoNendo ELSE ShoriKbn.FromJigyoNendo END AS FromJigyoNendo ")
        sql.Append("	, CASE Komonsaki.HojinKojinKbn WHEN 0 THEN Komonsaki.ToJigyoNendo ELSE ShoriKbn.ToJigyoNendo END AS ToJigyoNendo ")
        sql.Append("	, ShoriKbn.SubSystemUseFlg ")
        sql.Append("	, ShoriKbn.FromJigyoNendo AS KyuyoFromJigyoNendo ")
        sql.Append("FROM M_CmmKomonsakiInfo Komonsaki ")
        ' The derived table finds the KomonsakiID of the requested NaibuID, so the outer query
        ' returns each NaibuID row of that same KomonsakiID under the same JimushoID.
        sql.Append("INNER JOIN (SELECT JimushoID, NaibuID, KomonsakiID FROM M_CmmKomonsakiInfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID) KomonsakiToNen ")
        sql.Append(" ON Komonsaki.JimushoID = KomonsakiToNen.JimushoID ")
        sql.Append("  AND Komonsaki.KomonsakiID = KomonsakiToNen.KomonsakiID ")
        ' Being an INNER JOIN, it drops any NaibuID that has no ShoriKbn row for SubSystemID
        ' 'Nky'.
        sql.Append("INNER JOIN M_CmmKomonsakiShoriKbn ShoriKbn ")
        sql.Append(" ON Komonsaki.JimushoID = ShoriKbn.JimushoID ")
        sql.Append("  AND Komonsaki.NaibuID = ShoriKbn.NaibuID ")
        sql.Append("  AND ShoriKbn.SubSystemID = 'Nky' ")
        ' Example with NaibuIDs 3, 4 and 5 for one KomonsakiID and naibuID 4: False returns 4 then
        ' 3, while True returns 5, 4, 3, so the requested row is then no longer first.
        If IsGetYokunenKomonInfo = False Then
            sql.Append("WHERE Komonsaki.NaibuID <= KomonsakiToNen.NaibuID ")
        End If
        sql.Append("ORDER BY Komonsaki.NaibuID DESC ")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString(), params, AddressOf GetCmmKomonsakiInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetCmmKomonsakiInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' DataSetの複数テーブルまでのスキーマを定義します。
    ''' </summary>
    Private Function GetCmmKomonsakiInfo() As DataSet

        'オブジェクトの作成
        Dim ds As New DataSet

        ' Handed to ExecSelect by address as the factory for the result. The DataSet starts with
        ' one empty table under this name, and no columns are defined here.
        ds.Tables.Add("M_CmmKomonsakiInfo")

        '-------------------------------------------------------------------
        '大文字小文字の判定で取得する（テーブル物理名で判定のため必須）
        '-------------------------------------------------------------------
        ds.CaseSensitive = True

        Return ds

    End Function

    ''' <summary>
    ''' 所得拡大報告書pgm用項目参照（M_NkyShainInfo）情報を取得します。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="gyomuDate">処理対象日付</param>
    ''' <param name="yokunenNaibuID">内部ID翌年</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="taisyokuYmd">退職年月日</param>
    ''' <returns>取得したレコードを格納したDataSet</returns>
    Public Function SelectInfoNkyShainInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal gyomuDate As String, ByVal yokunenNaibuID As Integer _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               , Optional taisyokuYmd As Date = Nothing) As DataSet
        Dim sql As New Text.StringBuilder
        Dim params As New DacBase.ParameterCollection

        sql.Append("SELECT ")
        ' Rows that exist only on the next-year side get @NaibuID as NaibuID and the negated
        ' next-year KanriID, for example 57 becomes -57. Shain.ZennenKanriID stays NULL for those
        ' rows.
        sql.Append(" CASE WHEN Shain.NaibuID IS NULL THEN @NaibuID ELSE Shain.NaibuID END AS NaibuID ")
        sql.Append(" , CASE WHEN Shain.KanriID IS NULL THEN YokunenShain.KanriID * -1 ELSE Shain.KanriID END AS KanriID ")
        ' Descriptive fields prefer the next-year value and fall back to the current-year one when
        ' the next-year side is NULL.
        sql.Append("	, CASE WHEN YokunenShain.ShainCode IS NULL THEN Shain.ShainCode ELSE YokunenShain.ShainCode END AS ShainCode ")
        sql.Append("	, YokunenShain.KanriID AS YokunenKanriID ")
        sql.Append(" , CASE WHEN YokunenShain.ShainName IS NULL THEN Shain.ShainName ELSE YokunenShain.ShainName END AS ShainName ")
        sql.Append(" , CASE WHEN YokunenShain.ShainNameFurigana IS NULL THEN Shain.ShainNameFurigana ELSE YokunenShain.ShainNameFurigana END AS ShainNameFurigana ")
        sql.Append(" , CASE WHEN YokunenShain.Birthday IS NULL THEN Shain.Birthday ELSE YokunenShain.Birthday END AS Birthday ")
        ' YakushokuKbn comes from the next-year side whenever a next-year employee exists,
        ' otherwise from the current side. On the chosen side, a NULL or '0' in ShainHoken falls
        ' back to the Yakushoku master matched by YakushokuID, then to '2' when no master row
        ' matches. Example: ShainHoken '0' with no Yakushoku row gives '2'.
        sql.Append("  ,(CASE WHEN YokunenShain.KanriID IS NULL THEN CASE WHEN ISNULL(ShainHoken.YakushokuKbn,'0') = '0' THEN ISNULL(Yakushoku.YakushokuKbn, '2') ELSE ShainHoken.YakushokuKbn END ")
        sql.Append("    ELSE CASE WHEN ISNULL(YokunenShainHoken.YakushokuKbn,'0') = '0' THEN ISNULL(YokunenYakushoku.YakushokuKbn, '2') ELSE YokunenShainHoken.YakushokuKbn END END) AS YakushokuKbn ")
        sql.Append(" , CASE WHEN YokunenShain.NyushaYmd IS NULL THEN Shain.NyushaYmd ELSE YokunenShain.NyushaYmd END AS NyushaYmd ")
        sql.Append(" , CASE WHEN YokunenShain.TaishokuYmd IS NULL THEN Shain.TaishokuYmd ELSE YokunenShain.TaishokuYmd END AS TaishokuYmd ")
        sql.Append(" , Shain.ZennenKanriID ")
        ' Current-year employees are the rows valid on @GyomuDate. The next-year employees and
        ' their Hoken and Yakushoku rows carry no date filter.
        sql.Append("FROM (SELECT * FROM M_NkyShainInfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        ' A Date left at Nothing equals DateTime.MinValue, so the retirement filter is added only
        ' when a date is given. It keeps employees with no retirement date or one later than the
        ' given date.
        If taisyokuYmd <> Nothing Then
            sql.Append("     AND (TaishokuYmd IS NULL OR TaishokuYmd > @TaishokuYmd) ")
            params.Add("@TaishokuYmd", taisyokuYmd)
        End If
        sql.Append("     ) Shain ")
        sql.Append("LEFT OUTER JOIN (SELECT JimushoID, NaibuID, KanriID, YakushokuKbn FROM M_NkyShainHoken WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) ShainHoken ")
        sql.Append(" ON Shain.JimushoID = ShainHoken.JimushoID ")
        sql.Append("  AND Shain.NaibuID = ShainHoken.NaibuID ")
        sql.Append("  AND Shain.KanriID = ShainHoken.KanriID ")
        sql.Append("LEFT OUTER JOIN (SELECT JimushoID, NaibuID, YakushokuID, YakushokuKbn FROM M_NkyYakushoku WHERE @GyomuDate BETWEEN StartYmd AND EndYmd) Yakushoku ")
        sql.Append(" ON Shain.JimushoID = Yakushoku.JimushoID ")
        sql.Append("  AND Shain.NaibuID = Yakushoku.NaibuID ")
        sql.Append("  AND Shain.YakushokuID = Yakushoku.YakushokuID ")
        ' FULL OUTER JOIN keeps employees found in only one of the two NaibuIDs. A next-year
        ' employee pairs with the current one whose KanriID equals its ZennenKanriID.
        sql.Append("FULL OUTER JOIN (SELECT JimushoID, NaibuID, KanriID, ShainCode, ZennenKanriID,YakushokuID, ShainName, ShainNameFurigana, Birthday, NyushaYmd, TaishokuYmd FROM M_NkyShainInfo WHERE JimushoID = @JimushoID AND NaibuID = @YokunenNaibuID")
        ' The next-year side uses the same @TaishokuYmd parameter, which is added only once above.
        If taisyokuYmd <> Nothing Then
            sql.Append("     AND (TaishokuYmd IS NULL OR TaishokuYmd > @TaishokuYmd) ")
        End If
        sql.Append(" ) YokunenShain ")
        sql.Append(" ON Shain.JimushoID = YokunenShain.JimushoID ")
        sql.Append("  AND Shain.KanriID = YokunenShain.ZennenKanriID ")
        sql.Append("LEFT OUTER JOIN (SELECT JimushoID, NaibuID, KanriID, YakushokuKbn FROM M_NkyShainHoken) YokunenShainHoken ")
        sql.Append(" ON YokunenShain.JimushoID = YokunenShainHoken.JimushoID ")
        sql.Append("  AND YokunenShain.NaibuID = YokunenShainHoken.NaibuID ")
        sql.Append("  AND YokunenShain.KanriID = YokunenShainHoken.KanriID ")
        sql.Append("LEFT OUTER JOIN (SELECT JimushoID, NaibuID, YakushokuID, YakushokuKbn FROM M_NkyYakushoku) YokunenYakushoku ")
        sql.Append(" ON YokunenShain.JimushoID = YokunenYakushoku.JimushoID ")
        sql.Append("  AND YokunenShain.NaibuID = YokunenYakushoku.NaibuID ")
        sql.Append("  AND YokunenShain.YakushokuID = YokunenYakushoku.YakushokuID ")
        ' Sorted by the current-year ShainCode, or by the next-year one when the employee has no
        ' current-year row.
        sql.Append("ORDER BY CASE WHEN Shain.ShainCode IS NULL THEN YokunenShain.ShainCode ELSE Shain.ShainCode END")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@GyomuDate", gyomuDate)
        params.Add("@YokunenNaibuID", yokunenNaibuID)

        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString(), params, AddressOf GetNkyShainInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetNkyShainInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' DataSetの複数テーブルまでのスキーマを定義します。
    ''' </summary>
    Private Function GetNkyShainInfo() As DataSet

        'オブジェクトの作成
        Dim ds As New DataSet

        ' The factory for the employee query sets only the table name; column types come from
        ' whatever ExecSelect loads into it.
        ds.Tables.Add("M_NkyShainInfo")

        '-------------------------------------------------------------------
        '大文字小文字の判定で取得する（テーブル物理名で判定のため必須）
        '-------------------------------------------------------------------
        ds.CaseSensitive = True

        Return ds

    End Function

    ''' <summary>
    ''' 所得拡大報告書pgm用項目参照（T_NkyKyuyoMeisai）情報を取得します。
    ''' </summary>
    Public Function SelectInfoNkyKyuyoMeisai(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tonenFromTsuki As Integer, ByVal yokunenNaibuID As Integer, ByVal yokunenToTsuki As Integer _
                                      , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                      , Optional ByVal dataVersion As Integer = 0) As DataSet

        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT ")
        sql.Append(" NaibuID ")
        sql.Append(" , Tsuki ")
        sql.Append(" , Kai ")
        sql.Append("	, KanriID ")
        ' Details are summed per NaibuID, month and KanriID, and Shikyubi is the earliest pay date
        ' in the group. Kai is fixed to 1 by the WHERE clause, so it only carries that value
        ' through.
        sql.Append("	, SUM(KazeiTaisho) AS KazeiTaisho ")
        sql.Append("	, SUM(HikazeiTaisho) AS HikazeiTaisho ")
        sql.Append("	, SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho ")
        sql.Append("	, MIN(Shikyubi) AS Shikyubi ")
        sql.Append("FROM T_NkyKyuyoMeisai ")
        sql.Append("WHERE JimushoID = @JimushoID ")
        sql.Append(" AND NaibuID = @NaibuID ")
        ' Months run from @TonenFromTsuki to 12 for the current NaibuID, and from 1 to
        ' @YokunenToTsuki for the next-year one. Example: 4 and 3 give April to December plus
        ' January to March, twelve months. A start above 12 empties the first half, and an end
        ' below 1 empties the second.
        sql.Append(" AND Tsuki BETWEEN @TonenFromTsuki AND 12 AND Kai = 1 ")
        sql.Append("GROUP BY NaibuID, Tsuki, Kai, KanriID ")
        ' UNION ALL keeps both halves apart by NaibuID, so one KanriID can appear once per year
        ' for the same month number.
        sql.Append("UNION ALL ")
        sql.Append("SELECT ")
        sql.Append(" NaibuID ")
        sql.Append(" , Tsuki ")
        sql.Append(" , Kai ")
        sql.Append("	, KanriID ")
        sql.Append("	, SUM(KazeiTaisho) AS KazeiTaisho ")
        sql.Append("	, SUM(HikazeiTaisho) AS HikazeiTaisho ")
        sql.Append("	, SUM(ChinginShukeiTaisho) AS ChinginShukeiTaisho ")
        sql.Append("	, MIN(Shikyubi) AS Shikyubi ")
        sql.Append("FROM T_NkyKyuyoMeisai ")
        sql.Append("WHERE JimushoID = @JimushoID ")
        sql.Append(" AND NaibuID = @YokunenNaibuID ")
        sql.Append(" AND Tsuki BETWEEN 1 AND @YokunenToTsuki AND Kai = 1 ")
        sql.Append("GROUP BY NaibuID, Tsuki, Kai, KanriID ")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@TonenFromTsuki", tonenFromTsuki)
        params.Add("@YokunenNaibuID", yokunenNaibuID)
        params.Add("@YokunenToTsuki", yokunenToTsuki)

        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString(), params, AddressOf GetNkyKyuyoMeisai, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetNkyKyuyoMeisai, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' DataSetの複数テーブルまでのスキーマを定義します。
    ''' </summary>
    Private Function GetNkyKyuyoMeisai() As DataSet

        'オブジェクトの作成
        Dim ds As New DataSet

        ' The result table is named after the salary detail table; as in the other factories, only
        ' the name is set here.
        ds.Tables.Add("T_NkyKyuyoMeisai")

        '-------------------------------------------------------------------
        '大文字小文字の判定で取得する（テーブル物理名で判定のため必須）
        '-------------------------------------------------------------------
        ds.CaseSensitive = True

        Return ds

    End Function

    ''' <summary>
    ''' 所得拡大報告書pgm用項目参照（T_NkyShoyoMeisai）情報を取得します。
    ''' </summary>
    Public Function SelectInfoNkyShoyoMeisai(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal yokunenNaibuID As Integer, ByVal shoyoShikyuTsukiDs As DataSet _
                                      , Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                      , Optional ByVal dataVersion As Integer = 0) As DataSet

        ' The temp table below lives only in one session, so without the caller's connection
        ' every step runs on one connection of its own.
        If con Is Nothing Then
            ' OnOwnConnection receives a call back into this method with its connection as con, so
            ' the steps below run on that connection with trans Nothing.
            Return OnOwnConnection(Function(ownCon) SelectInfoNkyShoyoMeisai(jimushoID, naibuID, yokunenNaibuID, shoyoShikyuTsukiDs, ownCon, Nothing, dataVersion))
        End If

        Dim params As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        'SQLにて一時テーブルを作成し、後にデータをバインドする
        sql.Append("IF OBJECT_ID('tempdb..#ShoyoShikyuTsuki') IS NOT NULL DROP TABLE #ShoyoShikyuTsuki; ")
        ' Each row gives a bonus period (FromDate to ToDate) and the month Tsuki it is reported
        ' under. The rows are copied in from the DataSet the caller passes.
        sql.Append("CREATE TABLE #ShoyoShikyuTsuki( ")
        sql.Append("FromDate date, ")
        sql.Append("ToDate date, ")
        sql.Append("Tsuki int)")

        ' The temporary table belongs to the session of con, so the insert below and the
        ' select that reads it must run on that same connection. An existing one is dropped
        ' before it is created, and it stays until that session ends.
        Me.ExecScalar(con, trans, sql.ToString(), New DacBase.ParameterCollection, 0)

        'データのバインド
        Me.ExecInsert(shoyoShikyuTsukiDs, "ShoyoShikyuTsuki", "#ShoyoShikyuTsuki", con, trans, 0)

        ' The builder is cleared and reused for the select. The table creation ran with its own
        ' empty parameter collection, so params holds only the three values added below.
        sql.Remove(0, sql.Length)

        sql.Append("SELECT ")
        sql.Append(" Tonen.NaibuID ")
        sql.Append(" , ShikyuTsuki.Tsuki ")
        sql.Append("	, Tonen.KanriID ")
        sql.Append("	, SUM(KazeiTaisho) AS KazeiTaisho ")
        sql.Append("	, SUM(HikazeiTaisho) AS HikazeiTaisho ")
        sql.Append("	, SUM(Tonen.ChinginShukeiTaisho) AS ChinginShukeiTaisho ")
        sql.Append("	, MIN(Tonen.Shikyubi) AS Shikyubi ")
        sql.Append("FROM T_NkyShoyoMeisai Tonen ")
        sql.Append("INNER JOIN #ShoyoShikyuTsuki ShikyuTsuki ")
        ' A bonus row is counted under the Tsuki of every period whose FromDate to ToDate range
        ' contains its Shikyubi, inclusive at both ends. Rows outside all periods are dropped, and
        ' a row inside two overlapping periods is counted twice.
        sql.Append("ON Tonen.Shikyubi BETWEEN ShikyuTsuki.FromDate AND ShikyuTsuki.ToDate ")
        sql.Append("WHERE Tonen.JimushoID = @JimushoID ")
        sql.Append(" AND Tonen.NaibuID = @NaibuID ")
        sql.Append("GROUP BY Tonen.NaibuID, ShikyuTsuki.Tsuki, Tonen.KanriID ")
        ' The second half applies the same periods to the next-year NaibuID, so both years are
        ' grouped by one shared set of months.
        sql.Append("UNION ALL ")
        sql.Append("SELECT ")
        sql.Append(" Yokunen.NaibuID ")
        sql.Append(" , ShikyuTsuki.Tsuki ")
        sql.Append("	, Yokunen.KanriID ")
        sql.Append("	, SUM(KazeiTaisho) AS KazeiTaisho ")
        sql.Append("	, SUM(HikazeiTaisho) AS HikazeiTaisho ")
        sql.Append("	, SUM(Yokunen.ChinginShukeiTaisho) AS ChinginShukeiTaisho ")
        sql.Append("	, MIN(Yokunen.Shikyubi) AS Shikyubi ")
        sql.Append("FROM T_NkyShoyoMeisai Yokunen ")
        sql.Append("INNER JOIN #ShoyoShikyuTsuki ShikyuTsuki ")
        sql.Append("ON Yokunen.Shikyubi BETWEEN ShikyuTsuki.FromDate AND ShikyuTsuki.ToDate ")
        sql.Append("WHERE Yokunen.JimushoID = @JimushoID ")
        sql.Append(" AND Yokunen.NaibuID = @YokunenNaibuID ")
        sql.Append("GROUP BY Yokunen.NaibuID, ShikyuTsuki.Tsuki, Yokunen.KanriID ")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@YokunenNaibuID", yokunenNaibuID)

        If con Is Nothing Then
            Return Me.ExecSelect(sql.ToString(), params, AddressOf GetNkyShoyoMeisai, dataVersion)
        Else
            ' Runs on con so the select reads the temporary table filled in that same session.
            Return Me.ExecSelect(con, trans, sql.ToString(), params, AddressOf GetNkyShoyoMeisai, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' DataSetの複数テーブルまでのスキーマを定義します。
    ''' </summary>
    Private Function GetNkyShoyoMeisai() As DataSet

        'オブジェクトの作成
        Dim ds As New DataSet

        ' The bonus result comes back under this table name, separate from the salary result, even
        ' though both queries return the same columns apart from Kai.
        ds.Tables.Add("T_NkyShoyoMeisai")

        '-------------------------------------------------------------------
        '大文字小文字の判定で取得する（テーブル物理名で判定のため必須）
        '-------------------------------------------------------------------
        ds.CaseSensitive = True

        Return ds

    End Function


#End Region
End Class

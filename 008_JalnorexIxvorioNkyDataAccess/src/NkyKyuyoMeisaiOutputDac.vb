Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' Data access for printing pay slips. Every query here is limited to one JimushoID and NaibuID
''' pair, and each method runs on the caller's connection and transaction when con is given, or
''' lets ExecSelect handle the connection when con is Nothing.
''' </summary>
<ClassVersionAttribute("10.1.0")> _
Public Class NkyKyuyoMeisaiOutputDac
    Inherits Jalnorex.Ixvorio.Framework.DataAccess.DacBase

    ''' <summary>
    ''' 単月の雇用区分を取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">月(yyyyMM形式)</param>
    ''' <param name="GyomuDate">処理日付（yyyyMMdd)</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Public Function SelectKoyoukbn(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As String, ByVal GyomuDate As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        'パラメータコレクション
        Dim prmCollection As New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.ParameterCollection

        'SQL文
        Dim sb As New StringBuilder

        'SQL文の生成
        sb.Append("SELECT DISTINCT T_NkyKyuyoMeisai.JimushoID AS JimushoID ")
        ' Lists the employment categories used on the month's pay slips. DISTINCT is needed
        ' because many slips share one category. A category whose M_NkyKoyouKbn row is not in
        ' effect on GyomuDate drops out. A category with two rows whose periods both cover
        ' GyomuDate appears twice if their names differ.
        sb.Append("      ,T_NkyKyuyoMeisai.NaibuID AS NaibuID ")
        ' KoyouKbnID is both the join key into M_NkyKoyouKbn and the sort key below. It is read
        ' from the slip row, so a category is listed only if at least one slip of the month
        ' carries it, even when the master holds more categories.
        sb.Append("      ,T_NkyKyuyoMeisai.KoyouKbnID AS KoyouKbnID ")
        ' The name comes from the master row in effect on GyomuDate. SelectPrintData instead
        ' returns the KoyouKbnName stored on each slip row, and the two are separate columns, so
        ' the list and the printed slips can show different names for one category.
        sb.Append("      ,M_NkyKoyouKbn.KoyouKbnName AS KoyouKbnName ")
        ' No Kai condition is applied here, so slips of every Kai in the month supply categories,
        ' while SelectPrintData prints only Kai 1. A category used only on slips of another Kai is
        ' listed here but matches no slip when it is passed back as KoyouKbnID.
        sb.Append("  FROM T_NkyKyuyoMeisai ")
        ' The inner join means a slip whose KoyouKbnID has no master row for this office never
        ' yields a category.
        sb.Append("  INNER JOIN M_NkyKoyouKbn ON T_NkyKyuyoMeisai.KoyouKbnID = M_NkyKoyouKbn.KoyouKbnID ")
        ' The two office parameters limit the slip side here. The same parameters limit the master
        ' side further down, so both tables are read only for this one office.
        sb.Append("  WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
        sb.Append("  AND T_NkyKyuyoMeisai.NaibuID = @NaibuID ")
        ' Tsuki is always applied. There is no empty-string skip like the optional filters in
        ' SelectPrintData, so an empty Tsuki matches only slips whose Tsuki value is itself empty.
        sb.Append("  AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
        ' Without these two conditions the inner join would also pick up master rows of other
        ' offices that share the same KoyouKbnID, and their names would be added to the list as
        ' extra rows.
        sb.Append("  AND M_NkyKoyouKbn.JimushoID = @JimushoID ")
        sb.Append("  AND M_NkyKoyouKbn.NaibuID = @NaibuID ")
        ' GyomuDate and the StartYmd/EndYmd bounds are compared inclusively. The master name
        ' is the one in effect on the processing date, not the one for Tsuki.
        sb.Append("  AND @GyomuDate BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd ")
        ' Sorting by ID keeps the list in the same order between calls. When one ID has two
        ' differently named master rows in effect, those two rows have no set order relative to
        ' each other.
        sb.Append(" ORDER BY T_NkyKyuyoMeisai.KoyouKbnID ASC ")

        'SQL文設定
        Dim sql As String = sb.ToString()

        'パラメータ設定
        prmCollection.Add("@JimushoID", JimushoID)
        ' Each parameter is named, so one entry serves every place the name appears in the
        ' SQL. @JimushoID and @NaibuID are each used twice above.
        prmCollection.Add("@NaibuID", NaibuID)
        ' Tsuki is compared with T_NkyKyuyoMeisai.Tsuki, the same column that
        ' SelectKyuyomeisaiCount groups by, so a month value taken from that method's result can
        ' be passed here unchanged.
        prmCollection.Add("@Tsuki", Tsuki)
        ' GyomuDate filters only the master rows, never the slips. Changing it can change which
        ' name a category shows, or drop a category whose master period does not cover it, but
        ' never changes which slips are read.
        prmCollection.Add("@GyomuDate", GyomuDate)

        'データセットを作成する
        If (con Is Nothing) Then

            'SQL実行
            Return ExecSelect(sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetKoyoukbnDataSet), _
                              DataVersion)
        Else

            'SQL実行
            Return ExecSelect(con, trans, _
                              sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetKoyoukbnDataSet), _
                              DataVersion)
        End If

    End Function

    '給与明細雇用区分取得DataSet作成
    Private Function GetKoyoukbnDataSet() As DataSet

        ' A new DataSet is built on every call, so results from separate calls never share a table
        ' object. ExecSelect gets this function through the GetDataSet delegate rather than a
        ' ready-made DataSet.
        Dim ds As New DataSet

        ' No columns are declared here. The only shape supplied is one table named
        ' KoyoukbnTbl.
        ds.Tables.Add("KoyoukbnTbl")

        ' The DataSet is returned without rows. The table name KoyoukbnTbl is the only link
        ' between this factory and the query built in SelectKoyoukbn.
        Return ds

    End Function


    ''' <summary>
    ''' 給与明細データリスト(一覧)取得処理をデータセットに格納する
    ''' </summary>
    ''' <param name="CompanyName">出力用会社名称</param>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">処理日付（yyyyMMdd)</param>
    ''' <param name="nkyCommonSelectCustomInfo">カスタムレポート範囲指定情報クラス</param>
    ''' <param name="Tsuki">月(yyyyMM形式)</param>
    ''' <param name="SikyuubiFrom">支給日(From)(yyyyMMdd形式)</param>
    ''' <param name="SikyuubiTo">支給日(To)(yyyyMMdd形式)</param>
    ''' <param name="KoyouKbnID">雇用区分</param>
    ''' <param name="cloudKyuyoOutputKbn">クラウド給与出力区分</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion"></param>
    '''<returns>DataSet</returns>
    '''<remarks>機能ID 0007</remarks>
    Public Function SelectPrintData(ByVal CompanyName As String, ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, ByVal nkyCommonSelectCustomInfo As Jalnorex.Ixvorio.Nky.Data.NkyCommonSelectCustomInfo, ByVal Tsuki As String, ByVal SikyuubiFrom As String, ByVal SikyuubiTo As String, ByVal KoyouKbnID As String, ByVal cloudKyuyoOutputKbn As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet


        'SQL文
        Dim sb As New StringBuilder

        'パラメータコレクション
        Dim prmCollection As New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.ParameterCollection

        ''SQL文の生成

        sb.Append("SELECT MAX(CASE WHEN E.HojinKojinKbn = 0 THEN E.KomonsakiName ")
        ' Company name on the slip. HojinKojinKbn 0 always prints KomonsakiName. Any other
        ' value depends on the style row F. When F has no row in effect on GyomuDate,
        ' OutputStyleKbn is NULL, no branch matches, and CompanyName is NULL. MAX is used only
        ' because the E columns are not grouping keys; E holds at most the rows for the one
        ' office.
        sb.Append("       ELSE CASE WHEN F.OutputStyleKbn = '0' THEN E.KomonsakiName ")
        ' Style '1' prints Yago alone. If Yago is NULL for the office, CompanyName is NULL, even
        ' when KomonsakiName and DaihyoshaName are filled.
        sb.Append("                 WHEN F.OutputStyleKbn = '1' THEN E.Yago ")
        ' Style '2' prints DaihyoshaName alone, with the same rule: a NULL DaihyoshaName gives a
        ' NULL CompanyName.
        sb.Append("                 WHEN F.OutputStyleKbn = '2' THEN E.DaihyoshaName ")
        ' Style '3' prints both Yago and DaihyoshaName. The nested CASE that follows chooses
        ' between a one-line and a two-line layout by measured width.
        sb.Append("                 WHEN F.OutputStyleKbn = '3' THEN ")
        ' Style 3 fits both names on one line only when their combined trimmed byte length is
        ' 44 or less. Each full-width space is first replaced by two half-width spaces, so
        ' trimming can remove trailing ones. Example: 20 bytes plus 24 bytes gives 44, which
        ' prints as "Yago(Daihyosha)". 20 plus 25 gives 45, which breaks the name onto two
        ' lines. The parentheses added afterward are not counted in the 44. If either name is
        ' NULL the comparison is unknown and the ELSE branch runs.
        sb.Append("                      CASE WHEN DATALENGTH(RTRIM(REPLACE(E.Yago,'　','  '))) + DATALENGTH(RTRIM(REPLACE(E.DaihyoshaName,'　','  '))) <= 44 THEN ")
        ' The one-line form prints exactly the replaced and trimmed strings whose lengths were
        ' just tested, so the measured width and the printed text agree apart from the two
        ' parentheses.
        sb.Append("                      RTRIM(REPLACE(E.Yago,'　','  ')) + '(' + RTRIM(REPLACE(E.DaihyoshaName,'　','  ')) + ')' ")
        ' Two-line form: a CR LF followed by two spaces, with both names untrimmed and
        ' unreplaced. With default SQL Server settings, a NULL on either side makes the whole
        ' value NULL.
        sb.Append("                      ELSE E.Yago + CHAR(13) + CHAR(10) + '  ' + E.DaihyoshaName END ")
        ' The first END closes the style CASE and the second closes the HojinKojinKbn CASE. A NULL
        ' HojinKojinKbn makes the first test unknown, so that row takes the style branch rather
        ' than KomonsakiName. An OutputStyleKbn outside '0' to '3', for example '4', matches no
        ' WHEN and gives NULL.
        sb.Append("            END END) AS CompanyName ")
        ' From here down to KoyouKbnName, each plain column is read straight from the slip row A
        ' without any aggregate, which is why each also appears in the GROUP BY list.
        sb.Append("      ,A.Tsuki AS Tsuki ")
        sb.Append("      ,A.Shikyubi AS Shikyubi ")
        sb.Append("      ,A.BukaCode AS BukaCode ")
        sb.Append("      ,A.BukaName AS BukaName ")
        sb.Append("      ,A.YakushokuName AS YakushokuName ")
        sb.Append("      ,A.ShainCode AS ShainCode ")
        sb.Append("      ,A.ShainName AS ShainName ")
        sb.Append("      ,A.ShiharaiKbn AS ShiharaiKbn ")
        ' TotalShikyu and the totals that follow are passed through as stored on the slip row.
        ' Nothing in this query recomputes them from the item rows in C.
        sb.Append("      ,A.TotalShikyu AS TotalShikyu ")
        sb.Append("      ,A.ShahoKei AS ShahoKei ")
        sb.Append("      ,A.Fuyosu AS Fuyosu ")
        sb.Append("      ,A.FuyosuChoseiKbn AS FuyosuChoseiKbn ")
        sb.Append("      ,A.KojoGokei AS KojoGokei ")
        sb.Append("      ,A.Chosei AS Chosei ")
        sb.Append("      ,A.KojoSokei AS KojoSokei ")
        sb.Append("      ,A.KazeiTaisho AS KazeiTaisho ")
        sb.Append("      ,A.HikazeiTaisho AS HikazeiTaisho ")
        sb.Append("      ,A.SAShihikiShikyu AS SAShihikiShikyu ")
        ' Fixed label text returned unchanged on every row.
        sb.Append("      ,'（累計支給額）' AS TotalShikyuName ")
        ' NenTotalShikyu is the amount that goes with the fixed label above. The label has no
        ' column of its own in any table, so it is written as a literal.
        sb.Append("      ,A.NenTotalShikyu AS NenTotalShikyu ")
        ' The name comes from H, the basic info row in effect on GyomuDate, not from the slip.
        ' Printing the same month on a different processing date can therefore show a different
        ' name.
        sb.Append("      ,H.TeigakuGenzeiOutputName AS TeigakuGenzeiOutputName ")
        sb.Append("      ,A.GetsujiGenzeiGaku AS GetsujiGenzeiGaku ")
        sb.Append("      ,A.GetsujiGenzeiZan AS GetsujiGenzeiZan ")
        sb.Append("      ,A.TsukinIkkatsuShikyu AS TsukinIkkatsuShikyu ")
        ' A.Comment is also a grouping column, so two slips that differ only in their comment are
        ' never merged into one output row.
        sb.Append("      ,A.Comment AS Comment ")
        ' OutputStyleValue comes from B, the style row with code '005', and is NULL when no such
        ' row covers GyomuDate.
        sb.Append("      ,B.OutputStyleValue AS OutputStyleValue ")
        ' Pivots item rows from C into fixed columns. Each MAX(CASE ...) picks the single row
        ' whose KoumokuLayoutID matches, and gives NULL when no item has that ID for the slip.
        ' If two rows share a layout ID for one slip, MAX keeps the greater value, not both.
        ' Layout IDs 101 to 136 fill slots 1 to 36 in each of the four KintaiTanka column
        ' groups that follow.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '101' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '102' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '103' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '104' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '105' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '106' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '107' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '108' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '109' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '110' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '111' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '112' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '113' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '114' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '115' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '116' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '117' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '118' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '119' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '120' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '121' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '122' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '123' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName23 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '124' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName24 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '125' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName25 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '126' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName26 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '127' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName27 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '128' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName28 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '129' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName29 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '130' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName30 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '131' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName31 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '132' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName32 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '133' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName33 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '134' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName34 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '135' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName35 ")
        ' ID 136 is the last slot in the KintaiTanka groups. An item whose layout ID is not named
        ' in any column, such as 137, still joins through C but adds nothing to the output.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '136' THEN C.KoumokuDisplayName END) AS KintaiTankaKoumokuDisplayName36 ")
        ' The value group uses the same 36 IDs in the same order as the names, so
        ' KintaiTankaKoumokuDisplayNameN and KintaiTankaKoumokuSetteichiN describe the same item
        ' whenever that item exists.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '101' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '102' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '103' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '104' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '105' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '106' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '107' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '108' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '109' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '110' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '111' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '112' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '113' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '114' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '115' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '116' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '117' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '118' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '119' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '120' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '121' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '122' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '123' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi23 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '124' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi24 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '125' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi25 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '126' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi26 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '127' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi27 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '128' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi28 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '129' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi29 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '130' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi30 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '131' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi31 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '132' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi32 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '133' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi33 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '134' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi34 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '135' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi35 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '136' THEN C.KoumokuSetteichi END) AS KintaiTankaKoumokuSetteichi36 ")
        ' KoumokuKbn is returned per slot only for the KintaiTanka slots. The Shikyu, Kojo and
        ' Sonota groups return no KoumokuKbn columns.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '101' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '102' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '103' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '104' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '105' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '106' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '107' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '108' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '109' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '110' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '111' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '112' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '113' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '114' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '115' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '116' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '117' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '118' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '119' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '120' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '121' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '122' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '123' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn23 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '124' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn24 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '125' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn25 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '126' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn26 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '127' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn27 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '128' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn28 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '129' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn29 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '130' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn30 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '131' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn31 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '132' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn32 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '133' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn33 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '134' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn34 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '135' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn35 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '136' THEN C.KoumokuKbn END) AS KintaiTankaKoumokuKbn36 ")
        ' Title print flags use the same ID-to-slot mapping as the names and values, so slot N's
        ' flag belongs to slot N's item.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '101' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '102' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '103' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '104' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '105' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '106' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '107' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '108' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '109' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '110' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '111' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '112' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '113' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '114' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '115' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '116' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '117' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '118' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '119' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '120' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '121' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '122' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '123' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn23 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '124' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn24 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '125' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn25 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '126' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn26 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '127' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn27 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '128' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn28 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '129' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn29 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '130' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn30 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '131' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn31 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '132' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn32 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '133' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn33 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '134' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn34 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '135' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn35 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '136' THEN C.TitlePrintKbn END) AS KintaiTankaTitlePrintKbn36 ")
        ' Layout IDs 201 to 223 fill Shikyu slots 1 to 23. Only this group also returns
        ' KoumokuZokuseiCode.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '201' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '202' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '203' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '204' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '205' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '206' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '207' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '208' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '209' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '210' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '211' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '212' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '213' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '214' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '215' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '216' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '217' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '218' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '219' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '220' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '221' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '222' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName22 ")
        ' ID 223 is the last Shikyu slot. A Shikyu item with a layout ID outside 201 to 223 is
        ' joined through C but appears in no column.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '223' THEN C.KoumokuDisplayName END) AS ShikyuKoumokuDisplayName23 ")
        ' Values for the same 23 Shikyu slots, in the same ID order as the names above, so the Nth
        ' name and the Nth value come from one item row.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '201' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '202' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '203' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '204' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '205' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '206' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '207' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '208' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '209' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '210' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '211' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '212' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '213' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '214' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '215' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '216' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '217' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '218' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '219' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '220' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '221' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '222' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '223' THEN C.KoumokuSetteichi END) AS ShikyuKoumokuSetteichi23 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '201' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '202' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '203' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '204' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '205' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '206' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '207' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '208' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '209' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '210' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '211' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '212' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '213' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '214' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '215' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '216' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '217' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '218' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '219' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '220' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '221' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '222' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '223' THEN C.TitlePrintKbn END) AS ShikyuTitlePrintKbn23 ")
        ' D reads its value from T_NkyKyuyoMeisaiShikyu separately from C. A Shikyu item with
        ' attribute code '002' and KoumokuKbn '3' whose layout ID falls in 201 to 223 therefore
        ' also shows in its own Shikyu slot, as well as in TrafficChargePerMonth.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '201' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '202' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '203' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '204' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '205' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '206' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '207' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '208' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '209' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '210' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '211' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '212' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '213' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '214' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '215' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '216' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '217' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '218' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '219' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '220' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode20 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '221' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode21 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '222' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode22 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '223' THEN C.KoumokuZokuseiCode END) AS ShikyuKoumokuZokuseiCode23 ")
        ' Kojo slot numbers do not follow the layout ID one to one: 301 to 306 fill slots 1 to
        ' 6, 308 fills slot 7 and 309 fills slot 8. No column reads 307.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '301' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '302' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '303' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '304' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '305' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '306' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName6 ")
        ' From here the slot number is the layout ID minus 301: 308 gives slot 7 and 309 gives
        ' slot 8.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '308' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '309' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayName8 ")
        ' Values follow the same gap: ID 308 feeds KojoKoumokuSetteichi7, not
        ' KojoKoumokuSetteichi8, and the item with ID 307 has no value column.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '301' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '302' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '303' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '304' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '305' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '306' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '308' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '309' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichi8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '301' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '302' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '303' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '304' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '305' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '306' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '308' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '309' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbn8 ")
        ' Free Kojo slots: layout ID 310 fills Free1 and 329 fills Free20, so the slot number
        ' is the layout ID minus 309.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '310' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '311' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '312' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '313' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '314' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '315' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '316' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '317' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '318' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '319' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '320' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '321' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '322' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '323' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '324' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '325' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '326' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '327' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '328' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '329' THEN C.KoumokuDisplayName END) AS KojoKoumokuDisplayNameFree20 ")
        ' Free values keep the Free mapping: for example, ID 320 feeds KojoKoumokuSetteichiFree11,
        ' because 320 minus 309 is 11.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '310' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '311' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '312' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '313' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '314' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '315' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '316' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '317' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '318' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '319' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '320' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '321' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '322' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '323' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '324' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '325' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '326' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '327' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '328' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '329' THEN C.KoumokuSetteichi END) AS KojoKoumokuSetteichiFree20 ")
        ' Free title flags use the same mapping. ID 329 is the last Free slot, so a Kojo item with
        ' a higher layout ID appears in no column.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '310' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '311' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '312' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree3 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '313' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree4 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '314' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree5 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '315' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree6 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '316' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree7 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '317' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree8 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '318' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree9 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '319' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree10 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '320' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree11 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '321' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree12 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '322' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree13 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '323' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree14 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '324' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree15 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '325' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree16 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '326' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree17 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '327' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree18 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '328' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree19 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '329' THEN C.TitlePrintKbn END) AS KojoTitlePrintKbnFree20 ")
        ' Only layout IDs 401 and 402 are returned from the Sonota group.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '401' THEN C.KoumokuDisplayName END) AS SonotaKoumokuDisplayName1 ")
        ' ID 402 is the last Sonota slot read. Any other Sonota layout ID joins through C but
        ' contributes to no output column.
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '402' THEN C.KoumokuDisplayName END) AS SonotaKoumokuDisplayName2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '401' THEN C.KoumokuSetteichi END) AS SonotaKoumokuSetteichi1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '402' THEN C.KoumokuSetteichi END) AS SonotaKoumokuSetteichi2 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '401' THEN C.TitlePrintKbn END) AS SonotaTitlePrintKbn1 ")
        sb.Append("      ,MAX(CASE WHEN C.KoumokuLayoutID = '402' THEN C.TitlePrintKbn END) AS SonotaTitlePrintKbn2 ")
        ' Taken from D, not C: the Shikyu item with KoumokuKbn '3' and KoumokuZokuseiCode
        ' '002' for the same slip, or NULL if there is none.
        sb.Append("      ,MAX(CASE WHEN D.KoumokuZokuseiCode = '002' THEN D.KoumokuSetteichi END) AS TrafficChargePerMonth ")
        ' Kinshu1 to 10 and Maisuu1 to 10 are always NULL in this result, so readers of these
        ' columns get DBNull.
        sb.Append("      ,NULL AS Kinshu1 ")
        ' No table supplies these columns. The literals only keep the names Kinshu1 to 10 and
        ' Maisuu1 to 10 present in the result, so code that reads them by name still finds them.
        sb.Append("      ,NULL AS Kinshu2 ")
        sb.Append("      ,NULL AS Kinshu3 ")
        sb.Append("      ,NULL AS Kinshu4 ")
        sb.Append("      ,NULL AS Kinshu5 ")
        sb.Append("      ,NULL AS Kinshu6 ")
        sb.Append("      ,NULL AS Kinshu7 ")
        sb.Append("      ,NULL AS Kinshu8 ")
        sb.Append("      ,NULL AS Kinshu9 ")
        sb.Append("      ,NULL AS Kinshu10 ")
        sb.Append("      ,NULL AS Maisuu1 ")
        sb.Append("      ,NULL AS Maisuu2 ")
        sb.Append("      ,NULL AS Maisuu3 ")
        sb.Append("      ,NULL AS Maisuu4 ")
        sb.Append("      ,NULL AS Maisuu5 ")
        sb.Append("      ,NULL AS Maisuu6 ")
        sb.Append("      ,NULL AS Maisuu7 ")
        sb.Append("      ,NULL AS Maisuu8 ")
        sb.Append("      ,NULL AS Maisuu9 ")
        sb.Append("      ,NULL AS Maisuu10 ")
        ' KanriID ties the slip to its employee row in G and to its items in C and D. It is also
        ' the column that the SelectList filter compares.
        sb.Append("      ,A.KanriID AS KanriID ")
        sb.Append("      ,A.ShainNameFurigana AS ShainNameFurigana ")
        ' This is the name stored on the slip row itself. It is not the master name that
        ' SelectKoyoukbn looks up for GyomuDate.
        sb.Append("      ,A.KoyouKbnName AS KoyouKbnName ")
        ' A is the slip row. Every other source is matched to it on office keys, and C and D
        ' also match on the slip's own keys.
        sb.Append("  FROM T_NkyKyuyoMeisai A ")
        ' E is inner joined. Because E is filtered to this office, it adds no rows of other
        ' offices and only supplies the name columns used by the CompanyName expression.
        sb.Append("  INNER JOIN ")
        sb.Append("  ( ")
        sb.Append("  SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        ' The four columns after the keys are read only inside the CompanyName CASE. None of them
        ' is output on its own or listed in GROUP BY.
        sb.Append("      ,KomonsakiName ")
        sb.Append("      ,HojinKojinKbn ")
        sb.Append("      ,Yago ")
        sb.Append("      ,DaihyoshaName ")
        sb.Append("  FROM M_CmmKomonsakiInfo ")
        ' Filtering by office inside the derived table narrows E before the join, so the ON clause
        ' needs only to match the office keys.
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        ' Inner join, so slips are returned only when the office has a M_CmmKomonsakiInfo row.
        sb.Append("  ) AS E ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID ")
        sb.Append("  LEFT JOIN ")
        sb.Append("  ( ")
        sb.Append("  SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,OutputStyleType ")
        sb.Append("      ,OutputStyleCode ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,OutputStyleName ")
        sb.Append("      ,OutputStyleKbn ")
        sb.Append("      ,OutputStyleValue ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyOutputStyle ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        ' The fixed type and code pair decides which style setting B stands for. F below reads the
        ' same table with code '020', so B and F each hold a different setting of the same office.
        sb.Append("  AND OutputStyleType = '1' ")
        sb.Append("  AND OutputStyleCode = '005' ")
        ' The style row counts when GyomuDate falls on or between its StartYmd and EndYmd. The
        ' slip's payment date Shikyubi plays no part in choosing it.
        sb.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        ' Left join: slips still print when no output style of this kind is in effect on
        ' GyomuDate, and OutputStyleValue is then NULL. OutputStyleValue is a grouping key, so
        ' two rows in effect on the same date would give each slip twice.
        sb.Append("  ) AS B ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID ")
        sb.Append("  LEFT JOIN ")
        sb.Append("  ( ")
        sb.Append("  SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,OutputStyleType ")
        sb.Append("      ,OutputStyleCode ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,OutputStyleName ")
        sb.Append("      ,OutputStyleKbn ")
        sb.Append("      ,OutputStyleValue ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyOutputStyle ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        sb.Append("  AND OutputStyleType = '1' ")
        ' Only the code differs from B. F feeds OutputStyleKbn to the CompanyName CASE and nothing
        ' else, and it is not in GROUP BY because it is read only inside MAX.
        sb.Append("  AND OutputStyleCode = '020' ")
        sb.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        ' Same left join rule as B, for the style that chooses the CompanyName form above.
        sb.Append("  ) AS F ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID ")
        ' H is the basic info row in effect on GyomuDate. Only its TeigakuGenzeiOutputName column
        ' reaches the result.
        sb.Append("  LEFT JOIN ")
        sb.Append("  ( ")
        sb.Append("  SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,TeigakuGenzeiOutputName ")
        sb.Append("  FROM M_NkyBasicInfo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        sb.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        ' TeigakuGenzeiOutputName is NULL when no basic info row covers GyomuDate. Because it
        ' is a grouping key, overlapping periods would duplicate slips.
        sb.Append("  ) AS H ON A.JimushoID = H.JimushoID AND A.NaibuID = H.NaibuID ")
        ' G adds no output column. It acts only as a filter: a slip survives only if its KanriID
        ' matches an employee row of the office that passes the cloud payroll test.
        sb.Append("  INNER JOIN ")
        sb.Append("  ( ")
        sb.Append("  SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("  FROM M_NkyShainInfo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        ' The office filter on G keeps the KanriID match within this office, so an employee row of
        ' another office with the same KanriID cannot let a slip through.
        sb.Append("  AND NaibuID = @NaibuID ")
        ' Cloud payroll filter. '0' keeps every employee whose CloudKyuyoKbn is not NULL,
        ' because a column compared with itself is unknown when NULL. '1' keeps CloudKyuyoKbn
        ' '0' only, and '2' keeps '1' only. Any other value makes the CASE NULL, so nothing
        ' matches and no slips are returned.
        sb.Append("  AND CloudKyuyoKbn = CASE WHEN @CloudKyuyoOutputKbn = '0' THEN CloudKyuyoKbn WHEN @CloudKyuyoOutputKbn = '1' THEN '0' WHEN @CloudKyuyoOutputKbn = '2' THEN '1' END ")
        ' Inner join on KanriID: a slip whose employee is filtered out above, or missing from
        ' M_NkyShainInfo, is not printed.
        sb.Append("  ) AS G ON A.JimushoID = G.JimushoID AND A.NaibuID = G.NaibuID AND A.KanriID = G.KanriID ")
        ' C is a left join, so a slip with no item rows in any of the five tables still comes out,
        ' with every slot column NULL.
        sb.Append("  LEFT JOIN ")
        sb.Append("      ( ")
        ' Rows from the five item tables are merged into one item list. UNION, unlike UNION
        ' ALL, removes rows that are identical in all twelve columns.
        sb.Append("      (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID, KoumokuLayoutID, KoumokuKbn, KoumokuDisplayName, KoumokuSetteichi, TitlePrintKbn, KoumokuZokuseiCode FROM T_NkyKyuyoMeisaiKintai) ")
        sb.Append("      UNION ")
        sb.Append("      (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID, KoumokuLayoutID, KoumokuKbn, KoumokuDisplayName, KoumokuSetteichi, TitlePrintKbn, KoumokuZokuseiCode FROM T_NkyKyuyoMeisaiTanka) ")
        sb.Append("      UNION ")
        sb.Append("      (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID, KoumokuLayoutID, KoumokuKbn, KoumokuDisplayName, KoumokuSetteichi, TitlePrintKbn, KoumokuZokuseiCode FROM T_NkyKyuyoMeisaiShikyu) ")
        sb.Append("      UNION ")
        sb.Append("      (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID, KoumokuLayoutID, KoumokuKbn, KoumokuDisplayName, KoumokuSetteichi, TitlePrintKbn, KoumokuZokuseiCode FROM T_NkyKyuyoMeisaiKojo) ")
        sb.Append("      UNION ")
        sb.Append("      (SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoyouKbnID, KoumokuLayoutID, KoumokuKbn, KoumokuDisplayName, KoumokuSetteichi, TitlePrintKbn, KoumokuZokuseiCode FROM T_NkyKyuyoMeisaiSonota) ")
        ' The merged item list has no WHERE of its own. Every restriction on its rows comes from
        ' the join conditions that follow, applied against slips that have already been chosen.
        sb.Append("      ) AS C ")
        ' Matching C through A, rather than through the parameters, still confines items to this
        ' office, because A is already limited to the office by the WHERE clause.
        sb.Append("      ON C.JimushoID = A.JimushoID ")
        sb.Append("      AND C.NaibuID = A.NaibuID ")
        sb.Append("      AND C.Tsuki = A.Tsuki ")
        sb.Append("      AND C.Kai = A.Kai ")
        sb.Append("      AND C.KanriID = A.KanriID ")
        ' Items belong to a slip only when all six keys match, including Kai and KoyouKbnID.
        sb.Append("      AND C.KoyouKbnID = A.KoyouKbnID ")
        '2016/02/01 項目レイアウトIDには依存しない項目を表示するようにする
        'すなわち、Cの結合条件にKoumokuLayoutID = '021'を追加する必要は無し 
        sb.Append("  LEFT JOIN ")
        sb.Append("      ( ")
        sb.Append("      SELECT JimushoID ")
        sb.Append("          ,NaibuID ")
        sb.Append("          ,Tsuki ")
        sb.Append("          ,Kai ")
        sb.Append("          ,KanriID ")
        sb.Append("          ,KoyouKbnID ")
        sb.Append("          ,KoumokuSetteichi ")
        sb.Append("          ,KoumokuZokuseiCode ")
        ' The table name is written in capitals here. It names the same table as
        ' T_NkyKyuyoMeisaiShikyu in the C union only when the database treats identifiers as
        ' case-insensitive.
        sb.Append("      FROM T_NKYKYUYOMEISAISHIKYU ")
        ' Joining both C and D can repeat rows for one slip. The repeats do not change any MAX
        ' value, and GROUP BY folds them back into one row.
        sb.Append("      WHERE KoumokuKbn = '3' ")
        ' Both codes are fixed literals and no parameter feeds D, so D holds only items that match
        ' this exact pair.
        sb.Append("      AND KoumokuZokuseiCode = '002' ")
        sb.Append("      ) AS D ")
        ' D is matched on the same six slip keys as C, so its value always comes from the same
        ' slip as the slot columns.
        sb.Append("      ON D.JimushoID = A.JimushoID ")
        sb.Append("      AND D.NaibuID = A.NaibuID ")
        sb.Append("      AND D.Tsuki = A.Tsuki ")
        sb.Append("      AND D.Kai = A.Kai ")
        sb.Append("      AND D.KanriID = A.KanriID ")
        ' KoyouKbnID is matched for D as for C. A traffic item filed under another employment
        ' category of the same employee and month is therefore not used.
        sb.Append("      AND D.KoyouKbnID = A.KoyouKbnID ")

        ' Only slips with Kai 1 are printed. Because C and D also join on Kai, items from
        ' other Kai values never reach these slips.
        sb.Append("  WHERE A.JimushoID = @JimushoID AND A.NaibuID = @NaibuID AND A.Kai = '1' ")

        ' Each optional filter is skipped only when its argument is exactly an empty string.
        ' Nothing is not equal to String.Empty, so a Nothing argument still adds its clause
        ' and parameter.
        If Not String.Empty.Equals(Tsuki) Then

            ' The month test applies only to A. Items in C and D are held to the same month
            ' through their Tsuki join key, so they need no clause of their own.
            sb.Append("  AND A.Tsuki = @Tsuki ")

            'パラメータ設定
            prmCollection.Add("@Tsuki", Tsuki)
        End If

        ' This restates the Kai 1 condition of the WHERE clause, so it narrows nothing further.
        ' Its trailing space matters, because the multi-selection fragment further down begins
        ' with AND and has no leading space.
        sb.Append("  AND A.Kai = 1 ")
        ' Both payment date bounds are inclusive and each can be given alone. A From later
        ' than To returns no rows.
        If Not String.Empty.Equals(SikyuubiFrom) Then

            ' Shikyubi is compared with the given text as is. The bound must be in the same form
            ' as the stored Shikyubi, yyyyMMdd per the parameter docs, for the comparison to
            ' follow date order.
            sb.Append("  AND A.Shikyubi >= @SikyuubiFrom ")

            'パラメータ設定
            prmCollection.Add("@SikyuubiFrom", SikyuubiFrom)
        End If
        If Not String.Empty.Equals(SikyuubiTo) Then

            ' With both bounds given, a slip paid on either boundary day is kept. Giving the same
            ' day for From and To selects slips of that single payment date.
            sb.Append("  AND A.Shikyubi <= @SikyuubiTo ")

            'パラメータ設定
            prmCollection.Add("@SikyuubiTo", SikyuubiTo)
        End If
        ' An empty KoyouKbnID prints every employment category.
        If Not String.Empty.Equals(KoyouKbnID) Then
            ' This filter does not depend on Tsuki. When Tsuki is empty, it selects the category's
            ' slips in every month, even though SelectKoyoukbn lists categories for one month at a
            ' time.
            sb.Append(" AND A.KoyouKbnID = @KoyouKbnID ")

            'パラメータ設定
            prmCollection.Add("@KoyouKbnID", KoyouKbnID)
        End If

        '2012/03/12マージ
        'カスタムレポート
        '----------------------
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            '事業場From
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) Then

                ' Kobetsu "1" applies inclusive From/To ranges on site, department and
                ' employee code, each bound independently optional. nkyCommonSelectCustomInfo
                ' must not be Nothing, because Kobetsu is read before any check.
                sb.Append("  AND A.JigyoshoCode >= @JigyoshoFrom")
                ' Fragments in this block begin with spaces but end without one. That still works,
                ' because every fragment that can follow them, up to and including GROUP BY, also
                ' begins with a space.
                prmCollection.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)

            End If

            '事業場To
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) Then

                ' To bounds are inclusive too: a slip whose JigyoshoCode equals JigyoshoTo is
                ' kept.
                sb.Append("  AND A.JigyoshoCode <= @JigyoshoTo")
                prmCollection.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)

            End If

            '部課From
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) Then

                ' The department range is applied to A.BukaCode, the same column the result is
                ' sorted by first.
                sb.Append("  AND A.BukaCode >= @BukaCodeFrom")
                prmCollection.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)

            End If

            '部課To
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) Then

                sb.Append("  AND A.BukaCode <= @BukaCodeTo")
                prmCollection.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)

            End If

            '社員From
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) Then

                ' The employee range compares A.ShainCode, the second sort column. It uses the
                ' employee code, not KanriID, which the Kobetsu "2" selection below compares.
                sb.Append("  AND A.ShainCode >= @ShainFrom")
                prmCollection.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)

            End If

            '社員To
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) Then

                ' Each From and To check is added on its own, so giving only ShainTo keeps every
                ' employee code up to and including it.
                sb.Append("  AND A.ShainCode <= @ShainTo")
                prmCollection.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)

            End If
        End If
        '----------------------
        'カスタムレポート
        If "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) AndAlso nkyCommonSelectCustomInfo.SelectList IsNot Nothing Then
            ' A single selection gets one parenthesised test. Every selected ID is sent as its
            ' own parameter, never written into the SQL text.
            If nkyCommonSelectCustomInfo.SelectList.Length = 1 Then
                '選択数が1つの場合
                sb.Append("   AND (A.KanriID = @SelectList" & Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(0) & ")")

                'パラメータ設定
                prmCollection.Add("@SelectList" & Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(0), nkyCommonSelectCustomInfo.SelectList(0))

            Else

                ' Several selections are OR-ed inside one outer pair of parentheses so they
                ' combine as a single AND condition. Example: three IDs give (A.KanriID = p0)
                ' OR (A.KanriID = p1) OR (A.KanriID = p2), with p0 to p2 standing for the
                ' indexed @SelectList parameters.
                sb.Append("AND (")

                '選択数が2つ以上の場合
                For i As Integer = 0 To (nkyCommonSelectCustomInfo.SelectList.Length) - 1

                    ' The last test is written without a trailing OR so that the closing
                    ' parenthesis follows a complete condition.
                    If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                        ' The placeholder suffix here and the parameter name added below come from
                        ' the same NStr(i) call, so each placeholder has its own parameter.
                        ' Example with two IDs: index 1 is the last, so only index 0 gets the
                        ' trailing OR.
                        sb.Append("   (A.KanriID = @SelectList" & Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(i) & ")")
                    Else
                        ' The OR ends the fragment with no space after it. The next fragment
                        ' begins with spaces, so the keyword never runs into the next parenthesis.
                        sb.Append("   (A.KanriID = @SelectList" & Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(i) & ") OR")
                    End If

                    'パラメータ設定
                    prmCollection.Add("@SelectList" & Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))

                Next
                ' This closes the parenthesis opened before the loop, so the whole OR list acts as
                ' one condition joined by AND to the rest of the WHERE clause.
                sb.Append(")")
            End If
        End If

        ' One output row per slip. Every plain, non-aggregated column in the SELECT must also
        ' be listed here, so a column added above needs a matching entry. Office keys and Kai
        ' are fixed by the WHERE clause and are not needed.
        sb.Append("  GROUP BY ")
        ' A.Tsuki is a grouping column. When the Tsuki filter is skipped, slips of different
        ' months therefore stay in separate rows and are not merged.
        sb.Append("       A.Tsuki ")
        sb.Append("      ,A.Shikyubi ")
        sb.Append("      ,A.BukaCode ")
        sb.Append("      ,A.BukaName ")
        sb.Append("      ,A.YakushokuName ")
        sb.Append("      ,A.ShainCode ")
        sb.Append("      ,A.ShainName ")
        sb.Append("      ,A.ShiharaiKbn ")
        sb.Append("      ,A.TotalShikyu ")
        sb.Append("      ,A.ShahoKei ")
        sb.Append("      ,A.Fuyosu ")
        sb.Append("      ,A.FuyosuChoseiKbn ")
        sb.Append("      ,A.KojoGokei ")
        sb.Append("      ,A.Chosei ")
        sb.Append("      ,A.KojoSokei ")
        sb.Append("      ,A.KazeiTaisho ")
        sb.Append("      ,A.HikazeiTaisho ")
        sb.Append("      ,A.SAShihikiShikyu ")
        sb.Append("      ,A.NenTotalShikyu ")
        ' H and B columns are listed because they are selected without an aggregate. For a given
        ' GyomuDate each holds one value per office when a single row is in effect, so they do not
        ' split a slip's rows.
        sb.Append("      ,H.TeigakuGenzeiOutputName ")
        sb.Append("      ,A.GetsujiGenzeiGaku ")
        sb.Append("      ,A.GetsujiGenzeiZan ")
        sb.Append("      ,A.TsukinIkkatsuShikyu ")
        sb.Append("      ,A.Comment ")
        sb.Append("      ,B.OutputStyleValue ")
        ' KanriID keeps two employees apart even when every other grouped slip column, such as
        ' name and department, is the same.
        sb.Append("      ,A.KanriID ")
        sb.Append("      ,A.ShainNameFurigana ")
        sb.Append("      ,A.KoyouKbnName ")
        sb.Append("  ORDER BY ")
        ' Slips come out by department code, then employee code. Ties within the same codes
        ' have no set order.
        sb.Append("      A.BukaCode ASC , A.ShainCode ASC ")

        'SQL文設定
        Dim sql As String = sb.ToString()

        'パラメータ設定
        prmCollection.Add("@JimushoID", JimushoID)
        ' These four parameters are always added because the SQL always uses them. The
        ' optional parameters are added only alongside their clauses.
        prmCollection.Add("@NaibuID", NaibuID)
        ' GyomuDate is used only by B, F and H. It never filters A, so it changes the settings and
        ' names printed but not which slips are chosen.
        prmCollection.Add("@GyomuDate", GyomuDate)
        prmCollection.Add("@CloudKyuyoOutputKbn", cloudKyuyoOutputKbn)

        'データセットを作成する
        If (con Is Nothing) Then
            'SQL実行
            Return ExecSelect(sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetPrintDataDataSet), _
                              DataVersion)
        Else
            'SQL実行
            Return ExecSelect(con, trans, _
                              sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetPrintDataDataSet), _
                              DataVersion)
        End If

    End Function

    '給与明細書印刷用DataSet作成
    Private Function GetPrintDataDataSet() As DataSet

        ' A fresh DataSet is built per call, like the other factories. SelectPrintData passes this
        ' function to ExecSelect through the GetDataSet delegate.
        Dim ds As New DataSet

        ' No columns are declared here. The only shape supplied is one table named
        ' PrintDataTbl.
        ds.Tables.Add("PrintDataTbl")

        Return ds

    End Function

    ''' <summary>初期処理.出力条件ダイアログの初期値「月を取得する」処理をデータセットに格納する</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion"></param>
    ''' <returns>DataSet</returns>
    ''' <remarks>機能ID 0007</remarks>
    Public Function SelectKyuyomeisaiCount(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        'パラメータコレクション
        Dim prmCollection As New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.ParameterCollection

        'SQL文
        Dim sb As New StringBuilder

        'SQL文の生成
        sb.Append("SELECT ")
        ' Pay slip counts per month for this office. Only months with at least one slip
        ' appear, and every Kai value is counted.
        sb.Append(" Tsuki AS Tsuki, ")
        ' COUNT(1) counts every row, including those whose KaniYoshikiKbn is neither '0' nor
        ' '1' or is NULL, so MeisaiCnt can exceed ShosaiCnt + KaniCnt. Example: 10 slips, six
        ' with '0', three with '1' and one NULL give 10, 6 and 3.
        sb.Append(" COUNT(1) AS MeisaiCnt, ")
        ' Each row adds 1 when its KaniYoshikiKbn is '0' and 0 otherwise. Because every month in
        ' the result has at least one row, the sum is never NULL.
        sb.Append(" SUM(CASE WHEN KaniYoshikiKbn = '0' THEN 1 ELSE 0 END) AS ShosaiCnt,  ")
        ' KaniCnt counts in the same way for '1', so ShosaiCnt and KaniCnt never count the same
        ' slip.
        sb.Append(" SUM(CASE WHEN KaniYoshikiKbn = '1' THEN 1 ELSE 0 END) AS KaniCnt ")
        ' No Kai or date condition applies here, so every slip of the office, in every month, is
        ' counted.
        sb.Append("  FROM T_NkyKyuyoMeisai ")
        sb.Append("  WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID ")
        sb.Append("  AND NaibuID = @NaibuID ")
        ' There is no ORDER BY, so the order of the months is not guaranteed.
        sb.Append("  GROUP BY Tsuki ")

        'SQL文設定
        Dim sql As String = sb.ToString()

        'パラメータ設定
        prmCollection.Add("@JimushoID", JimushoID)
        ' Only the two office parameters are added, because the query has no other placeholder.
        prmCollection.Add("@NaibuID", NaibuID)

        'データセットを作成する
        If (con Is Nothing) Then

            'SQL実行
            Return ExecSelect(sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetKyuyomeisaiCountSet), _
                              DataVersion)
        Else

            'SQL実行
            Return ExecSelect(con, trans, _
                              sql, _
                              prmCollection, _
                              New Jalnorex.Ixvorio.Framework.DataAccess.DacBase.GetDataSet(AddressOf Me.GetKyuyomeisaiCountSet), _
                              DataVersion)
        End If

    End Function

    '月毎の給与明細件数取得Dataset作成
    Private Function GetKyuyomeisaiCountSet() As DataSet

        ' A fresh DataSet is built per call and handed to ExecSelect through the delegate created
        ' in SelectKyuyomeisaiCount.
        Dim ds As New DataSet

        ' No columns are declared here. The only shape supplied is one table named
        ' KyuyomeisaiCountTbl.
        ds.Tables.Add("KyuyomeisaiCountTbl")

        Return ds

    End Function

End Class

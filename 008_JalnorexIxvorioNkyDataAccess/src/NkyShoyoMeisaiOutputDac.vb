' Builds and runs parameterized SQL Server queries that read bonus pay-slip rows from
' T_NkyShoyoMeisai for one office ID, internal year and round (Kai). SelectKoyoukbn returns the
' distinct employment categories found in that round, joined to the category master valid on the
' business date. SelectPrintData returns one wide row per slip for printing, pivoting payment,
' deduction and other item rows into numbered columns and adding optional filters. Both methods
' take an optional connection and transaction and pass the SQL text, a ParameterCollection and the
' address of a factory for an empty one-table DataSet to the inherited ExecSelect. In
' SelectPrintData the optional WHERE fragments and the parameters that fill them are added in two
' separate passes under matching conditions, so each pair must be changed together.
Option Explicit On
Option Strict Off

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' NkyShoyoMeisaiOutputDacクラス
''' </summary>
''' <remarks>給与賞与支払明細データの取得を行う</remarks>
<ClassVersion("11.3.0")>
Public Class NkyShoyoMeisaiOutputDac
    Inherits DacBase

    ' 範囲指定
    Const BY_RANGE As String = "範囲指定"
    ' 個別指定
    Const BY_PERSON As String = "個別指定"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks>コンストラクタ</remarks>
    Public Sub New()
        ' Only runs the DacBase constructor; apart from the two mode constants the class keeps no
        ' state, so each query method stands on its own and calls may come in any order.
        MyBase.New()
    End Sub

    ''' <summary>
    ''' 給与賞与支払明細データの取得を行う
    ''' </summary>
    ''' <param name="JimushoID">(I) 事務所ID</param>
    ''' <param name="NaibuID">(I) 内部処理年度</param>
    ''' <param name="GyomuDate">(I) 業務日付</param>
    ''' <param name="Kai">(I) 回</param>
    ''' <param name="con">(I) SqlConnection（Omitted）</param>
    ''' <param name="trans">(I) SqlTransaction（Omitted）</param>
    ''' <param name="DataVersion">(I) DataVersion（Omitted）</param>
    ''' <returns>雇用区分データセット</returns>
    ''' <remarks>給与賞与支払明細データの取得を行う</remarks>
    Public Function SelectKoyoukbn(ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   ByVal GyomuDate As String, _
                                   ByVal Kai As String, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = Nothing) As DataSet

        ' Holds the four named values bound into the query below; each name added here must match
        ' an @ placeholder in the SQL text exactly.
        Dim Params As New ParameterCollection

        ' The text is assembled piece by piece, and every fragment ends with a space so that the
        ' next fragment does not run into it.
        Dim sql As New StringBuilder
        ' DISTINCT collapses the many slip rows of one round into one row per employment category:
        ' a round with ten slips spread over two categories yields two rows.
        sql.Append("SELECT DISTINCT T_NkyShoyoMeisai.JimushoID, ")
        sql.Append("                T_NkyShoyoMeisai.NaibuID, ")
        sql.Append("                T_NkyShoyoMeisai.KoyouKbnID, ")
        sql.Append("                M_NkyKoyouKbn.KoyouKbnName ")
        sql.Append("  FROM T_NkyShoyoMeisai ")
        ' Being an INNER JOIN, this drops any category that has no master row for the same office
        ' and year valid on @GyomuDate, even when slips for it exist.
        sql.Append(" INNER JOIN M_NkyKoyouKbn ON T_NkyShoyoMeisai.KoyouKbnID = ")
        sql.Append("                             M_NkyKoyouKbn.KoyouKbnID ")
        sql.Append("                         AND M_NkyKoyouKbn.JimushoID = @JimushoID ")
        sql.Append("                         AND M_NkyKoyouKbn.NaibuID = @NaibuID ")
        ' BETWEEN is inclusive at both ends, so a master row whose StartYmd or EndYmd equals
        ' @GyomuDate still counts as valid.
        sql.Append("                         AND @GyomuDate BETWEEN M_NkyKoyouKbn.StartYmd AND ")
        sql.Append("                             M_NkyKoyouKbn.EndYmd ")
        sql.Append(" WHERE T_NkyShoyoMeisai.JimushoID = @JimushoID ")
        sql.Append("   AND T_NkyShoyoMeisai.NaibuID = @NaibuID ")
        ' Only the office, year and round filter the slips here; unlike SelectPrintData, Tsuki is
        ' not restricted.
        sql.Append("   AND T_NkyShoyoMeisai.Kai = @Kai ")
        ' Ascending ID order gives callers a stable category sequence.
        sql.Append(" ORDER BY T_NkyShoyoMeisai.KoyouKbnID ASC ")
        Dim strSql As String = sql.ToString()

        ' NaibuID is bound as an Integer, while the other three values are bound as the strings
        ' passed in.
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@Kai", Kai)

        ' Without a connection the short ExecSelect overload is used; otherwise the caller's
        ' connection is passed along with trans, which may itself be Nothing.
        If con Is Nothing Then
            ' The factory is passed by address, not called here; DataVersion is 0 when the caller
            ' omits it, because Nothing converts to 0 for an Integer.
            Return Me.ExecSelect(strSql, Params, AddressOf GetKoyoukbnDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, Params, AddressOf GetKoyoukbnDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与賞与支払明細データデータセットの取得
    ''' </summary>
    ''' <returns>雇用区分データセット</returns>
    ''' <remarks>給与賞与支払明細データデータセットの取得を行う</remarks>
    Private Function GetKoyoukbnDataSet() As DataSet
        ' Creates a new DataSet holding one empty table named KoyoukbnTbl, which is the table name
        ' the result of SelectKoyoukbn carries.
        Dim ds As New DataSet
        ds.Tables.Add("KoyoukbnTbl")
        Return ds
    End Function

    ''' <summary>
    ''' 印刷データの取得
    ''' </summary>
    ''' <param name="CompanyName">(I) 会社名</param>
    ''' <param name="SubTitle">(I) タイトル</param>
    ''' <param name="JimushoID">(I) 事務所ID</param>
    ''' <param name="NaibuID">(I) 内部処理年度</param>
    ''' <param name="GyomuDate">(I) 業務日付</param>
    ''' <param name="Kai">(I) 回</param>
    ''' <param name="KobetuSikyubiFrom">(I) 範囲指定開始支給日</param>
    ''' <param name="KobetuSikyubiTo">(I) 範囲指定終了支給日</param>
    ''' <param name="KoyouKbnID">(I) 雇用区分ID</param>
    ''' <param name="CommonSelectCustomInfo">(I) 絞込条件</param>
    ''' <param name="cloudKyuyoOutputKbn">(I) クラウド給与用データ出力区分</param>
    ''' <param name="con">(I) SqlConnection（Omitted）</param>
    ''' <param name="trans">(I) SqlTransaction（Omitted）</param>
    ''' <param name="DataVersion">(I) DataVersion（Omitted）</param>
    ''' <returns>印刷データ</returns>
    ''' <remarks>印刷データの取得を行う</remarks>
    Public Function SelectPrintData(ByVal CompanyName As String, _
                                    ByVal SubTitle As String, _
                                    ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    ByVal Kai As String, _
                                    ByVal KobetuSikyubiFrom As String, _
                                    ByVal KobetuSikyubiTo As String, _
                                    ByVal KoyouKbnID As String, _
                                    ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                    ByVal cloudKyuyoOutputKbn As String, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = Nothing) As DataSet

        ' Parameters are added only after the SQL text is complete; each optional one is added
        ' under the same test that appended its placeholder. CommonSelectCustomInfo must not be
        ' Nothing, because its Kobetsu is read in both passes without a check.
        Dim Params As New ParameterCollection

        ' The query groups by the slip's own columns, so all item rows joined to one slip collapse
        ' into one output row; each MAX(CASE ...) then keeps only the value whose layout ID
        ' matches, which turns item rows into fixed columns.
        Dim sql As New StringBuilder
        sql.Append("SELECT MAX(CASE WHEN H.HojinKojinKbn = 0 THEN H.KomonsakiName ")
        sql.Append("       ELSE CASE WHEN I.OutputStyleKbn = '0' THEN H.KomonsakiName ")
        sql.Append("                 WHEN I.OutputStyleKbn = '1' THEN H.Yago ")
        sql.Append("                 WHEN I.OutputStyleKbn = '2' THEN H.DaihyoshaName ")
        sql.Append("                 WHEN I.OutputStyleKbn = '3' THEN ")
        ' For '3', full-width spaces become two half-width spaces and trailing blanks are trimmed
        ' before DATALENGTH measures each part in bytes. When the two lengths add up to 44 or less
        ' the name is written on one line as Yago(DaihyoshaName): parts of 20 and 18 bytes give 38
        ' and stay on one line, while 30 and 20 give 50 and take the ELSE branch.
        sql.Append("                      CASE WHEN DATALENGTH(RTRIM(REPLACE(H.Yago,'　','  '))) + DATALENGTH(RTRIM(REPLACE(H.DaihyoshaName,'　','  '))) <= 44 THEN ")
        sql.Append("                      RTRIM(REPLACE(H.Yago,'　','  ')) + '(' + RTRIM(REPLACE(H.DaihyoshaName,'　','  ')) + ')' ")
        ' Longer combined names are split with CR LF and a two-space indent before DaihyoshaName,
        ' using the original values without the replace and trim.
        sql.Append("                      ELSE H.Yago + CHAR(13) + CHAR(10) + '  ' + H.DaihyoshaName END ")
        sql.Append("            END END) AS CompanyName, ")
        ' Style row K decides the subtitle, and a missing row or NULL value counts as '0'. A value
        ' other than '0', '1' or '2' makes the subtitle NULL.
        sql.Append("CASE ")
        sql.Append("   WHEN ISNULL(K.OutputStyleKbn,'0') = '0' THEN  ")
        sql.Append("   CASE ")
        ' Style '0': @SubTitle alone when the slip has no ShoyoName, or @SubTitle followed by
        ' ShoyoName in full-width brackets.
        sql.Append("        WHEN LEN(ISNULL(A.ShoyoName, '')) = 0 THEN @SubTitle ")
        sql.Append("        ELSE ")
        sql.Append("        @SubTitle + '（' +A.ShoyoName + '）' ")
        sql.Append("   END  ")
        ' Style '1' always prints an empty subtitle.
        sql.Append("   WHEN ISNULL(K.OutputStyleKbn,'0') = '1' THEN '' ")
        sql.Append("   WHEN ISNULL(K.OutputStyleKbn,'0') = '2' THEN ")
        sql.Append("   CASE ")
        ' Style '2' prints nothing when ShoyoName is empty or NULL.
        sql.Append("        WHEN LEN(ISNULL(A.ShoyoName, '')) = 0 THEN '' ")
        sql.Append("        ELSE ")
        ' REPLACE removes every occurrence of the round number followed by 回分: with @Kai = '2'
        ' each '2回分' in @SubTitle is dropped, then ShoyoName is appended without brackets.
        sql.Append("        REPLACE(@SubTitle , @Kai + '回分', '') + A.ShoyoName ")
        sql.Append("   END  ")
        sql.Append("END  ")
        sql.Append("   AS SubTitle,   ")
        ' The plain A columns that follow are copied one to one and each also appears in the GROUP
        ' BY.
        sql.Append("       A.Shikyubi AS Shikyubi, ")
        sql.Append("       A.BukaCode AS BukaCode, ")
        sql.Append("       A.BukaName AS BukaName, ")
        sql.Append("       A.YakushokuName AS YakushokuName, ")
        sql.Append("       A.ShainCode AS ShainCode, ")
        sql.Append("       A.ShainName AS ShainName, ")
        sql.Append("       A.ShiharaiKbn AS ShiharaiKbn, ")
        sql.Append("       A.TotalShikyu AS TotalShikyu, ")
        sql.Append("       A.ShahoKei AS ShahoKei, ")
        sql.Append("       A.Fuyosu AS Fuyosu, ")
        sql.Append("       A.FuyosuChoseiKbn AS FuyosuChoseiKbn, ")
        sql.Append("       A.KojoGokei AS KojoGokei, ")
        sql.Append("       A.Chosei AS Chosei, ")
        sql.Append("       A.KojoSokei AS KojoSokei, ")
        sql.Append("       A.KazeiTaisho AS KazeiTaisho, ")
        sql.Append("       A.HikazeiTaisho AS HikazeiTaisho, ")
        sql.Append("       A.SashihikiShikyu AS SashihikiShikyu, ")
        ' A fixed label column; the yearly figure shown beside it is read from NenTotalKazei and
        ' exposed under the alias NenTotalShikyu.
        sql.Append("       '（累計支給額）' AS TotalShikyuName, ")
        sql.Append("       A.NenTotalKazei AS NenTotalShikyu, ")
        ' Comes from L, the basic-info row valid on @GyomuDate, and is NULL when that subquery
        ' returns no row.
        sql.Append("       L.TeigakuGenzeiOutputName AS TeigakuGenzeiOutputName, ")
        sql.Append("       A.GetsujiGenzeiGaku AS GetsujiGenzeiGaku, ")
        sql.Append("       A.GetsujiGenzeiZan AS GetsujiGenzeiZan, ")
        sql.Append("       A.Comment AS Comment, ")
        ' Taken from style row B (code '006'); because B is a LEFT JOIN listed in the GROUP BY, a
        ' missing style row gives NULL here and does not drop the slip.
        sql.Append("       B.OutputStyleValue AS OutputStyleValue, ")
        ' Payment items (C) fill ten slots: layout IDs '201' to '210' map to suffixes 1 to 10. MAX
        ' ignores the NULLs from non-matching rows, so each slot holds the matching item's value,
        ' or NULL when the slip has no such item; if several rows share a layout ID, the largest
        ' value wins.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '201' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '202' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '203' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '204' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '205' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '206' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '207' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '208' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '209' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '210' THEN ")
        sql.Append("              C.KoumokuDisplayName ")
        sql.Append("           END) AS ShikyuKoumokuDisplayName10, ")
        ' Same ID-to-slot mapping as the display names above, so slot n of every payment group
        ' refers to the same item.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '201' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '202' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '203' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '204' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '205' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '206' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '207' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '208' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '209' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '210' THEN ")
        sql.Append("              C.KoumokuSetteichi ")
        sql.Append("           END) AS ShikyuKoumokuSetteichi10, ")
        ' Title-print flags use the same payment mapping, '201' as slot 1 through '210' as slot
        ' 10.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '201' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '202' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '203' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '204' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '205' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '206' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '207' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '208' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '209' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '210' THEN ")
        sql.Append("              C.TitlePrintKbn ")
        sql.Append("           END) AS ShikyuTitlePrintKbn10, ")
        ' Attribute codes complete the four payment groups, again with the same slot numbering.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '201' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '202' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '203' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '204' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '205' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '206' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '207' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '208' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '209' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN C.KoumokuLayoutID = '210' THEN ")
        sql.Append("              C.KoumokuZokuseiCode ")
        sql.Append("           END) AS ShikyuKoumokuZokuseiCode10, ")
        ' Deduction items (D) fill thirteen slots: IDs '301' to '306' map to slots 1 to 6 and
        ' '308' to '314' to slots 7 to 13, so an item with layout ID '307' reaches no column. For
        ' example, '310' lands in slot 9.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '301' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '302' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '303' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '304' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '305' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '306' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '308' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '309' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '310' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '311' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName10, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '312' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName11, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '313' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName12, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '314' THEN ")
        sql.Append("              D.KoumokuDisplayName ")
        sql.Append("           END) AS KojoKoumokuDisplayName13, ")
        ' Deduction values follow the same mapping as the deduction names, including the jump from
        ' '306' to '308'.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '301' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '302' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '303' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '304' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '305' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '306' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '308' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '309' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '310' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '311' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi10, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '312' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi11, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '313' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi12, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '314' THEN ")
        sql.Append("              D.KoumokuSetteichi ")
        sql.Append("           END) AS KojoKoumokuSetteichi13, ")
        ' Deduction title-print flags use that same thirteen-slot mapping.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '301' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '302' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '303' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn3, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '304' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn4, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '305' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn5, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '306' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn6, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '308' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn7, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '309' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn8, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '310' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn9, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '311' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn10, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '312' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn11, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '313' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn12, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN D.KoumokuLayoutID = '314' THEN ")
        sql.Append("              D.TitlePrintKbn ")
        sql.Append("           END) AS KojoTitlePrintKbn13, ")
        ' Other items (E) have two slots only, from layout IDs '401' and '402'; any other ID in E
        ' is not output.
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '401' THEN ")
        sql.Append("              E.KoumokuDisplayName ")
        sql.Append("           END) AS SonotaKoumokuDisplayName1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '402' THEN ")
        sql.Append("              E.KoumokuDisplayName ")
        sql.Append("           END) AS SonotaKoumokuDisplayName2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '401' THEN ")
        sql.Append("              E.KoumokuSetteichi ")
        sql.Append("           END) AS SonotaKoumokuSetteichi1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '402' THEN ")
        sql.Append("              E.KoumokuSetteichi ")
        sql.Append("           END) AS SonotaKoumokuSetteichi2, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '401' THEN ")
        sql.Append("              E.TitlePrintKbn ")
        sql.Append("           END) AS SonotaTitlePrintKbn1, ")
        sql.Append("       MAX(CASE ")
        sql.Append("             WHEN E.KoumokuLayoutID = '402' THEN ")
        sql.Append("              E.TitlePrintKbn ")
        sql.Append("           END) AS SonotaTitlePrintKbn2, ")
        ' Kinshu1 to Kinshu10 and Maisuu1 to Maisuu10 are NULL literals, so the query itself puts
        ' no values in these columns; they only give the result these column names.
        sql.Append("       NULL AS Kinshu1, ")
        sql.Append("       NULL AS Kinshu2, ")
        sql.Append("       NULL AS Kinshu3, ")
        sql.Append("       NULL AS Kinshu4, ")
        sql.Append("       NULL AS Kinshu5, ")
        sql.Append("       NULL AS Kinshu6, ")
        sql.Append("       NULL AS Kinshu7, ")
        sql.Append("       NULL AS Kinshu8, ")
        sql.Append("       NULL AS Kinshu9, ")
        sql.Append("       NULL AS Kinshu10, ")
        sql.Append("       NULL AS Maisuu1, ")
        sql.Append("       NULL AS Maisuu2, ")
        sql.Append("       NULL AS Maisuu3, ")
        sql.Append("       NULL AS Maisuu4, ")
        sql.Append("       NULL AS Maisuu5, ")
        sql.Append("       NULL AS Maisuu6, ")
        sql.Append("       NULL AS Maisuu7, ")
        sql.Append("       NULL AS Maisuu8, ")
        sql.Append("       NULL AS Maisuu9, ")
        sql.Append("       NULL AS Maisuu10 ")
        ' These three columns come after the NULL columns in the select list and are also listed
        ' in the GROUP BY.
        sql.Append("      ,A.KanriID AS KanriID ")
        sql.Append("      ,A.ShainNameFurigana AS ShainNameFurigana ")
        sql.Append("      ,A.KoyouKbnName AS KoyouKbnName ")
        ' A is the slip table; every other source is joined to it by office and year.
        sql.Append("  FROM T_NkyShoyoMeisai AS A ")
        ' H is the client master for the same office and year; being an INNER JOIN, it removes
        ' every slip when no client row exists.
        sql.Append("  INNER JOIN ")
        sql.Append("  ( ")
        sql.Append("  SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KomonsakiName ")
        sql.Append("      ,HojinKojinKbn ")
        sql.Append("      ,Yago ")
        sql.Append("      ,DaihyoshaName ")
        sql.Append("  FROM M_CmmKomonsakiInfo ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        sql.Append("  ) AS H ON A.JimushoID = H.JimushoID AND A.NaibuID = H.NaibuID ")
        sql.Append("  LEFT JOIN M_NkyOutputStyle AS B ON A.JimushoID = B.JimushoID ")
        sql.Append("                                 AND A.NaibuID = B.NaibuID ")
        sql.Append("                                 AND B.OutputStyleType = '1' ")
        sql.Append("                                 AND B.OutputStyleCode = '006' ")
        sql.Append("                                 AND @GyomuDate BETWEEN B.StartYmd AND ")
        sql.Append("                                     B.EndYmd ")
        sql.Append("  LEFT JOIN M_NkyOutputStyle AS I ON A.JimushoID = I.JimushoID ")
        sql.Append("                                 AND A.NaibuID = I.NaibuID ")
        sql.Append("                                 AND I.OutputStyleType = '1' ")
        sql.Append("                                 AND I.OutputStyleCode = '020' ")
        sql.Append("                                 AND @GyomuDate BETWEEN I.StartYmd AND ")
        sql.Append("                                     I.EndYmd ")
        sql.Append("  LEFT JOIN M_NkyOutputStyle AS K ON A.JimushoID = K.JimushoID ")
        sql.Append("                                 AND A.NaibuID = K.NaibuID ")
        sql.Append("                                 AND K.OutputStyleType = '1' ")
        sql.Append("                                 AND K.OutputStyleCode = '023' ")
        sql.Append("                                 AND @GyomuDate BETWEEN K.StartYmd AND ")
        sql.Append("                                     K.EndYmd ")
        ' L reads the basic-info row for the office and year that is valid on @GyomuDate.
        sql.Append("  LEFT JOIN ")
        sql.Append("  ( ")
        sql.Append("  SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,TeigakuGenzeiOutputName ")
        sql.Append("  FROM M_NkyBasicInfo ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        sql.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
        sql.Append("  ) AS L ON A.JimushoID = H.JimushoID AND A.NaibuID = H.NaibuID ")
        ' J is an INNER JOIN, so a slip whose KanriID has no employee row passing the filter below
        ' is left out.
        sql.Append("  INNER JOIN ")
        sql.Append("  ( ")
        sql.Append("  SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("  FROM M_NkyShainInfo ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")
        ' With @CloudKyuyoOutputKbn '0' the column is compared with itself, so any non-NULL value
        ' passes; '1' keeps rows whose CloudKyuyoKbn is '0', and '2' keeps rows whose value is
        ' '1'. Any other value makes the CASE NULL, no employee row matches and the result is
        ' empty.
        sql.Append("  AND CloudKyuyoKbn = CASE WHEN @CloudKyuyoOutputKbn = '0' THEN CloudKyuyoKbn WHEN @CloudKyuyoOutputKbn = '1' THEN '0' WHEN @CloudKyuyoOutputKbn = '2' THEN '1' END ")
        sql.Append("  ) AS J ON A.JimushoID = J.JimushoID AND A.NaibuID = J.NaibuID AND A.KanriID = J.KanriID ")
        ' C, D and E pick the item rows of the same slip by office, year, Tsuki, Kai, KanriID and
        ' KoyouKbnID, each with its own KoumokuKbn ('3', '4', '5'). The three joins are
        ' independent, so 10 payment, 13 deduction and 2 other rows give 10 × 13 × 2 = 260 joined
        ' rows before grouping; MAX returns the same values despite the repetition.
        sql.Append("  LEFT JOIN T_NkyShoyoMeisaiShikyu AS C ON A.JimushoID = C.JimushoID ")
        sql.Append("                                       AND A.NaibuID = C.NaibuID ")
        sql.Append("                                       AND A.Tsuki = C.Tsuki ")
        sql.Append("                                       AND A.Kai = C.Kai ")
        sql.Append("                                       AND A.KanriID = C.KanriID ")
        sql.Append("                                       AND A.KoyouKbnID = C.KoyouKbnID ")
        sql.Append("                                       AND C.KoumokuKbn = '3' ")
        sql.Append("  LEFT JOIN T_NkyShoyoMeisaiKojo AS D ON A.JimushoID = D.JimushoID ")
        sql.Append("                                     AND A.NaibuID = D.NaibuID ")
        sql.Append("                                     AND A.Tsuki = D.Tsuki ")
        sql.Append("                                     AND A.Kai = D.Kai ")
        sql.Append("                                     AND A.KanriID = D.KanriID ")
        sql.Append("                                     AND A.KoyouKbnID = D.KoyouKbnID ")
        sql.Append("                                     AND D.KoumokuKbn = '4' ")
        sql.Append("  LEFT JOIN T_NkyShoyoMeisaiSonota AS E ON A.JimushoID = E.JimushoID ")
        sql.Append("                                       AND A.NaibuID = E.NaibuID ")
        sql.Append("                                       AND A.Tsuki = E.Tsuki ")
        sql.Append("                                       AND A.Kai = E.Kai ")
        sql.Append("                                       AND A.KanriID = E.KanriID ")
        sql.Append("                                       AND A.KoyouKbnID = E.KoyouKbnID ")
        sql.Append("                                       AND E.KoumokuKbn = '5' ")
        ' Fixed filters: office, year, Tsuki = '0' and the requested round. The optional filters
        ' below are appended after these with AND.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND A.Tsuki = '0' ")
        sql.Append("   AND A.Kai = @Kai ")
        '範囲指定（支給日）
        If Not String.Empty.Equals(NullReplace.NStr(KobetuSikyubiFrom).TrimEnd()) Then
            ' Lower pay-date bound, added only when the From value is not blank after trailing
            ' spaces are trimmed. CONVERT style 112 turns Shikyubi into 8-character yyyymmdd text,
            ' so the bound is compared as a string and must use that same form.
            sql.Append("   AND @ShikyuBiFrom <= CONVERT(CHAR(8), A.Shikyubi, 112) ")
        End If

        If Not String.Empty.Equals(NullReplace.NStr(KobetuSikyubiTo).TrimEnd()) Then
            ' Inclusive upper bound under the same rule; either bound may be given without the
            ' other.
            sql.Append("   AND CONVERT(CHAR(8), A.Shikyubi, 112) <= @ShikyuBiTo ")
        End If

        '給与賞与支払明細（雇用区分ID）
        If KoyouKbnID IsNot Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(KoyouKbnID)) Then
            ' Skipped when KoyouKbnID is Nothing or empty; unlike the other checks this one does
            ' not trim, so a value of spaces still adds the filter.
            sql.Append("   AND A.KoyouKbnID = @KoyouKbnID ")
        End If

        '範囲指定
        If BY_RANGE.Equals(NullReplace.NStr(CommonSelectCustomInfo.Kobetsu).TrimEnd) Then
            ' Range mode applies only when Kobetsu, with trailing spaces trimmed, equals BY_RANGE.
            ' Each bound is tested separately, so a From value alone gives an open-ended range and
            ' both bounds are inclusive.
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.JigyoshoFrom).TrimEnd) Then
                sql.Append("   AND @JigyoshoCodeFrom <= A.JigyoshoCode ")
            End If

            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.JigyoshoTo).TrimEnd) Then
                sql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")
            End If

            ' Department-code bounds follow the same pattern as the office-code bounds above.
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.BukaCodeFrom).TrimEnd) Then
                sql.Append("   AND @BukaCodeFrom <= A.BukaCode ")
            End If

            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.BukaCodeTo).TrimEnd) Then
                sql.Append("   AND A.BukaCode <= @BukaCodeTo ")
            End If

            ' Employee-code bounds complete the range filter; when all six values are blank, range
            ' mode adds no condition.
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.ShainFrom).TrimEnd) Then
                sql.Append("   AND @ShainCodeFrom <= A.ShainCode ")

            End If
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.ShainTo).TrimEnd) Then
                sql.Append("   AND A.ShainCode <= @ShainCodeTo ")
            End If
            '個別指定
        Else
            ' Person mode applies when Kobetsu equals BY_PERSON; any other Kobetsu value adds
            ' neither range nor person filters.
            If BY_PERSON.Equals(NullReplace.NStr(CommonSelectCustomInfo.Kobetsu).TrimEnd) Then
                ' A Nothing SelectList adds no filter, so every slip otherwise matching is
                ' returned. An empty array takes the Else branch and appends AND () with nothing
                ' inside, so callers must pass at least one ID.
                If CommonSelectCustomInfo.SelectList IsNot Nothing Then
                    If 1 = CommonSelectCustomInfo.SelectList.Length Then
                        ' A single ID gives AND (A.KanriID = @KanriIDList0); NullReplace.NStr
                        ' builds the placeholder suffix from the index, matching the names added
                        ' in the parameter pass.
                        sql.Append("   AND (A.KanriID = @KanriIDList" & NullReplace.NStr(0) & ")")
                    Else
                        ' Several IDs are combined with OR inside one pair of parentheses, so they
                        ' do not escape the preceding AND conditions. Three IDs give AND (
                        ' (A.KanriID = @KanriIDList0) OR (A.KanriID = @KanriIDList1) OR (A.KanriID
                        ' = @KanriIDList2)).
                        sql.Append("AND (")
                        For i As Integer = 0 To CommonSelectCustomInfo.SelectList.Length - 1 Step 1
                            ' The last term is written without the trailing OR.
                            If i = CommonSelectCustomInfo.SelectList.Length - 1 Then
                                sql.Append("   (A.KanriID = @KanriIDList" & NullReplace.NStr(i) & ")")
                            Else
                                sql.Append("   (A.KanriID = @KanriIDList" & NullReplace.NStr(i) & ") OR")
                            End If
                        Next
                        sql.Append(")")
                    End If
                End If
            End If
        End If

        ' Lists every non-aggregated select column, including A.ShoyoName and K.OutputStyleKbn
        ' that only feed the SubTitle expression; a new column outside MAX must be added here as
        ' well.
        sql.Append(" GROUP BY A.Shikyubi, ")
        sql.Append("          A.BukaCode, ")
        sql.Append("          A.BukaName, ")
        sql.Append("          A.YakushokuName, ")
        sql.Append("          A.ShainCode, ")
        sql.Append("          A.ShainName, ")
        sql.Append("          A.ShoyoName, ")
        sql.Append("          A.ShiharaiKbn, ")
        sql.Append("          A.TotalShikyu, ")
        sql.Append("          A.ShahoKei, ")
        sql.Append("          A.Fuyosu, ")

        sql.Append("          A.FuyosuChoseiKbn, ")
        sql.Append("          A.KojoGokei, ")
        sql.Append("          A.Chosei, ")
        sql.Append("          A.KojoSokei, ")
        sql.Append("          A.KazeiTaisho, ")
        sql.Append("          A.HikazeiTaisho, ")
        sql.Append("          A.SashihikiShikyu, ")
        sql.Append("          A.NenTotalKazei, ")
        sql.Append("          L.TeigakuGenzeiOutputName, ")
        sql.Append("          A.GetsujiGenzeiGaku, ")
        sql.Append("          A.GetsujiGenzeiZan, ")
        sql.Append("          A.Comment, ")
        sql.Append("          B.OutputStyleValue ")
        sql.Append("          ,K.OutputStyleKbn ")
        sql.Append("          ,A.KanriID ")
        sql.Append("          ,A.ShainNameFurigana ")
        sql.Append("          ,A.KoyouKbnName ")
        ' Sorts on the BukaCode and ShainCode output aliases, BukaCode first.
        sql.Append(" ORDER BY BukaCode ASC, ShainCode ASC ")
        Dim strSql As String = sql.ToString()

        ' The fixed parameters are always bound; @SubTitle is used both as a prefix and inside
        ' REPLACE for style '2'.
        Params.Add("@SubTitle", SubTitle)
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@Kai", Kai)
        ' Bound as passed; only '0', '1' and '2' let J match any rows.
        Params.Add("@CloudKyuyoOutputKbn", cloudKyuyoOutputKbn)

        '範囲指定（支給日）
        If Not String.Empty.Equals(NullReplace.NStr(KobetuSikyubiFrom).TrimEnd) Then
            ' Added under the same trimmed non-blank test as its SQL fragment; the value is bound
            ' as passed, not trimmed.
            Params.Add("@ShikyuBiFrom", KobetuSikyubiFrom)
        End If

        If Not String.Empty.Equals(NullReplace.NStr(KobetuSikyubiTo).TrimEnd) Then
            Params.Add("@ShikyuBiTo", KobetuSikyubiTo)
        End If

        '給与賞与支払明細（雇用区分ID）
        If KoyouKbnID IsNot Nothing AndAlso Not String.Empty.Equals(NullReplace.NStr(KoyouKbnID)) Then
            ' Uses the same untrimmed test as the fragment it fills, so both stay present or
            ' absent together.
            Params.Add("@KoyouKbnID", KoyouKbnID)
        End If

        '範囲指定
        If BY_RANGE.Equals(NullReplace.NStr(CommonSelectCustomInfo.Kobetsu).TrimEnd) Then
            ' Each range value is bound only when its fragment was appended above; the paired
            ' tests must stay identical, or a placeholder is left without a value.
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.JigyoshoFrom).TrimEnd) Then
                Params.Add("@JigyoshoCodeFrom", CommonSelectCustomInfo.JigyoshoFrom)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.JigyoshoTo).TrimEnd) Then
                Params.Add("@JigyoshoCodeTo", CommonSelectCustomInfo.JigyoshoTo)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.BukaCodeFrom).TrimEnd) Then
                Params.Add("@BukaCodeFrom", CommonSelectCustomInfo.BukaCodeFrom)
            End If

            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.BukaCodeTo).TrimEnd) Then
                Params.Add("@BukaCodeTo", CommonSelectCustomInfo.BukaCodeTo)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.ShainFrom).TrimEnd) Then
                Params.Add("@ShainCodeFrom", CommonSelectCustomInfo.ShainFrom)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CommonSelectCustomInfo.ShainTo).TrimEnd) Then
                Params.Add("@ShainCodeTo", CommonSelectCustomInfo.ShainTo)
            End If
            '個別指定
        Else
            If BY_PERSON.Equals(NullReplace.NStr(CommonSelectCustomInfo.Kobetsu).TrimEnd) Then

                ' Binds @KanriIDList0 to @KanriIDList(n-1) from SelectList in index order, the
                ' same names the SQL pass generated.
                If CommonSelectCustomInfo.SelectList IsNot Nothing Then
                    For i As Integer = 0 To CommonSelectCustomInfo.SelectList.Length - 1 Step 1
                        Params.Add("@KanriIDList" & NullReplace.NStr(i), CommonSelectCustomInfo.SelectList(i))
                    Next
                End If
            End If
        End If

        ' Same connection choice as SelectKoyoukbn: the short overload without a connection, or
        ' the caller's connection and transaction.
        If con Is Nothing Then
            Return Me.ExecSelect(strSql, Params, AddressOf GetPrintDataDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, Params, AddressOf GetPrintDataDataSet, DataVersion)
        End If
    End Function
    ''' <summary>
    ''' 印刷データデータセットの取得
    ''' </summary>
    ''' <returns>印刷データデータセット</returns>
    ''' <remarks>印刷データデータセットの取得を行う</remarks>
    Private Function GetPrintDataDataSet() As DataSet
        ' Creates a new DataSet holding one empty table named PrintDataTbl; SelectPrintData passes
        ' this factory by address to ExecSelect rather than calling it.
        Dim ds As New DataSet
        ds.Tables.Add("PrintDataTbl")
        Return ds
    End Function
End Class

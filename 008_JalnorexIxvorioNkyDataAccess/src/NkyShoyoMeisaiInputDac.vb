' Builds and runs SQL Server statements against T_NkyShoyoMeisai and the time-sliced M_Nky master
' tables around it. It selects the employees and layout items to show for a given Kai, counts
' existing detail rows, reads a per-employee Shikyubi, and deletes, locks or resets flags on rows.
' Each public method assembles its statement in a StringBuilder, binds values through a
' ParameterCollection, and hands both to the DacBase ExecSelect, ExecScalar, ExecDelete or
' ExecUpdate helpers. It uses either the helper overload without connection arguments or the one
' taking the caller's con and trans, so several calls can run inside one transaction. Most
' statements key on JimushoID and NaibuID, keep to Tsuki = 0, and pick master rows whose
' StartYmd..EndYmd covers a date string. The class declares no instance fields, so separate calls
' share state only through the database.
Imports System.Text
Imports System.Text.RegularExpressions

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

<ClassVersionAttribute("10.2.0")> _
Public Class NkyShoyoMeisaiInputDac
    Inherits DacBase

    ''' <summary>
    ''' ShoriKbn codes that choose the Kai range in GetMeisaiCount and UpdateMeisaiLockFlg. A code
    ''' that a method's Select Case does not handle adds no Kai condition there.
    ''' </summary>
    Public Const SHORIKBN_ZENGETSU As Integer = 0
    Public Const SHORIKBN_NIKAGETSU As Integer = 1
    Public Const SHORIKBN_CURGETSU As Integer = 2
    Public Const SHORIKBN_YOKUGETSUIKO As Integer = 3
    ''' <summary>
    ''' Shares the value 1 with SHORIKBN_NIKAGETSU, and SHORIKBN_KAIJYO below shares 2 with
    ''' SHORIKBN_CURGETSU. A Select Case branch written for one of these names therefore also fires
    ''' for the other.
    ''' </summary>
    Public Const SHORIKBN_KAKOGETSU As Integer = 1
    Public Const SHORIKBN_KAIJYO As Integer = 2

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns the M_NkyShainInfo rows valid on GyomuYmd that belong in the list for Kai, ordered
    ''' by shainHyojiJunKbn. The result comes from the typed factory GeShainTableInfo rather than
    ''' the generic T_Data set.
    ''' </summary>
    Public Function GetShainList(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuYmd As String, _
                                ByVal Shikyubi As String, _
                                ByVal shainHyojiJunKbn As String, _
                                ByVal Kai As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        ' Only A's columns are returned; D and E are joined purely for sorting and filtering, and
        ' as LEFT JOINs they never drop an employee.
        sql.Append("SELECT A.* ")
        sql.Append("  FROM M_NkyShainInfo AS A ")
        ' D is the employee's own Shikyubi row for this Kai and Tsuki 0 valid on GyomuYmd. It is
        ' read only by the ORDER BY of kinds '2' and '3'.
        sql.Append("  LEFT JOIN M_NkyShainShoyoShikyubi AS D ")
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuYmd BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki = 0 ")
        sql.Append("        AND D.Kai = @Kai ")
        ' E is the employee's existing detail row for this Kai. Only its MeisaiMakingKbn is read,
        ' in the retirement test at the end of the WHERE clause.
        sql.Append("  LEFT JOIN T_NkyShoyoMeisai AS E ")
        sql.Append("	ON A.JimushoID = E.JimushoID ")
        sql.Append("        AND A.NaibuID = E.NaibuID ")
        sql.Append("        AND A.KanriID = E.KanriID ")
        sql.Append("        AND E.Tsuki =  0 ")
        sql.Append("        AND E.Kai = @Kai ")
        ' Keeps the office and only those history rows of A whose StartYmd..EndYmd covers
        ' GyomuYmd.
        sql.Append("  WHERE (A.JimushoID = @JimushoID)  ")
        sql.Append("	    AND (A.NaibuID = @NaibuID) ")
        sql.Append("	    AND (@GyomuYmd  BETWEEN A.StartYmd AND A.EndYmd) ")
        ' Status '1' always passes. Status '3' passes only when NyushaYmd is null or its month is
        ' not after @Shikyubi. CONVERT style 112 gives yyyymmdd, LEFT 6 keeps yyyymm, and the two
        ' six-character strings are compared as text.
        sql.Append("	    AND (A.ShainStatus = '1' ")
        sql.Append("	        OR (A.ShainStatus = '3' ")
        sql.Append("	            AND (A.NyushaYmd is NULL ")
        sql.Append("	                OR @Shikyubi >=  LEFT(CONVERT(varchar(8), A.NyushaYmd, 112), 6)))) ")
        ' DATEDIFF(mm,0,d)+2 fed back into DATEADD from 0 gives the first day of the second month
        ' after the retirement month. For example, TaishokuYmd 2024-03-20 becomes 2024-05-01 and
        ' then '202405', so the employee stays listed while the Shikyubi month is 202405 or
        ' earlier. An E row with MeisaiMakingKbn 1 keeps them listed beyond that.
        sql.Append("	    AND (A.TaishokuYmd is NULL ")
        sql.Append("	        OR LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) >= LEFT(@Shikyubi, 6) ")
        sql.Append("         OR E.MeisaiMakingKbn = 1) ")
        ' Any shainHyojiJunKbn other than '1', '2' or '3' falls back to the '0' order, and a null
        ' value throws NullReferenceException at the first Equals. In kinds '2' and '3', employees
        ' without a D row have a NULL Shikyubi, which SQL Server sorts first in ascending order.
        Select Case True
            Case shainHyojiJunKbn.Equals("0")
                sql.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("1")
                sql.Append("  ORDER BY A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("2")
                sql.Append("  ORDER BY D.Shikyubi ASC, A.BukaCode ASC, A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("3")
                sql.Append("  ORDER BY D.Shikyubi ASC, A.ShainCode ASC")
            Case Else
                sql.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
        End Select

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuYmd", GyomuYmd)
        ' Cut to the first six characters (yyyymm) to match the LEFT(...,6) forms in the SQL, so
        ' Shikyubi needs at least six characters or Substring throws.
        prms.Add("@Shikyubi", Shikyubi.Substring(0, 6))
        ' ConvertString2Date runs on the full Shikyubi here, so a value that does not parse as a
        ' date throws before any query runs. The formatted text follows the current culture's
        ' short date pattern.
        prms.Add("@ZenShikyubi", ConvertString2Date(Shikyubi).AddMonths(-1).ToShortDateString.Replace("/", "").Substring(0, 6))
        prms.Add("@Kai", Kai)

        Dim data As New NkyShoyoMeisaiInputResultData

        ' With no con, the overload without connection arguments is used; otherwise the statement
        ' runs on the caller's con and trans, where trans may be Nothing. Passing GeShainTableInfo
        ' gives this result the NkyShainInfoData shape instead of T_Data.
        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeShainTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeShainTableInfo, DataVersion)
        End If
    End Function

    Public Function GetMeisaiCount(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal Kai As Integer, _
                                ByVal ShoriKbn As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT COUNT(*) ")
        sql.Append("  FROM T_NkyShoyoMeisai ")
        sql.Append("  WHERE JimushoID = @JimushoID  ")
        sql.Append("	       AND NaibuID = @NaibuID ")
        sql.Append("	       AND Tsuki = 0 ")
        ' Any other ShoriKbn adds no Kai condition and binds no @Kai, so the count then spans
        ' every Kai of the office.
        Select Case ShoriKbn
            Case SHORIKBN_ZENGETSU, SHORIKBN_KAIJYO
                '前月補正処理、解除処理の場合は、同月の存在を調べる
                sql.Append("	   AND Kai = @Kai ")
            Case SHORIKBN_NIKAGETSU
                '二ヶ月処理の場合は、前月までの存在を調べる
                sql.Append("	   AND Kai <= @Kai ")
            Case SHORIKBN_YOKUGETSUIKO
                '月処理の場合は、来月以降の存在を調べる
                sql.Append("	   AND Kai > @Kai ")
        End Select

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        ' Worked with Kai = 5: SHORIKBN_ZENGETSU binds 4 and counts Kai = 4, and
        ' SHORIKBN_NIKAGETSU binds 3 and counts Kai <= 3. SHORIKBN_KAIJYO (also SHORIKBN_CURGETSU)
        ' counts Kai = 5, and SHORIKBN_YOKUGETSUIKO counts Kai > 5.
        Select Case ShoriKbn
            Case SHORIKBN_ZENGETSU
                '前月補正の場合は、一ヶ月前
                prms.Add("@Kai", Kai - 1)
            Case SHORIKBN_NIKAGETSU
                '二ヶ月処理の場合は、二ヶ月前
                prms.Add("@Kai", Kai - 2)
            Case SHORIKBN_KAIJYO, SHORIKBN_YOKUGETSUIKO
                prms.Add("@Kai", Kai)
        End Select

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Returns one KanriID's employee row valid on GyomuYmd, with names from the KoyouKbn,
    ''' Yakushoku, Buka and Jigyosho masters and ShoyoKikanTsukisu from M_NkyBasicInfo, each chosen
    ''' by a StartYmd..EndYmd covering GyomuYmd. It applies the same status, entry and retirement
    ''' filters as GetShainList. Given the same GyomuYmd, Shikyubi and Kai, an employee absent from
    ''' that list yields no row here.
    ''' </summary>
    Public Function SelectShainInfo(ByVal JimushoID As String, _
                                  ByVal NaibuID As Integer, _
                                  ByVal KanriID As Integer, _
                                  ByVal GyomuYmd As String, _
                                  ByVal Shikyubi As String, _
                                  ByVal Kai As Integer, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0) _
                                   As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShainInfo.ShainCode, ")
        sql.Append("	M_NkyShainInfo.ShainName, ")
        sql.Append("	M_NkyShainInfo.ShainNameFurigana, ")
        sql.Append("	M_NkyShainInfo.KoyouKbnID, ")
        sql.Append("	M_NkyKoyouKbn.KoyouKbnName, ")
        sql.Append("	M_NkyShainInfo.BukaCode, ")
        sql.Append("	M_NkyBuka.BukaName, ")
        sql.Append("	M_NkyShainInfo.YakushokuID, ")
        sql.Append("	M_NkyYakushoku.YakushokuName, ")
        sql.Append("	M_NkyShainInfo.JigyoshoCode, ")
        sql.Append("	M_NkyJigyosho.JigyoshoName, ")
        sql.Append("	M_NkyShainInfo.Birthday, ")
        sql.Append("	M_NkyShainInfo.ShiharaiKbn, ")
        sql.Append("	M_NkyShainInfo.ZennenKanriID, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.YuukyuKoushinTsuki, ")
        sql.Append("	M_NkyShainInfo.YuukyuMinusKbn, ")
        sql.Append("	M_NkyShainInfo.ZenkaiYuukyuFuyoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuKasanNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissuKei, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoNissu, ")
        sql.Append("	M_NkyKoyouKbn.KoyouKbnID, ")
        sql.Append("	M_NkyBasicInfo.ShoyoKikanTsukisu ")
        ' Every join is LEFT, so a missing or out-of-range master row leaves its name columns NULL
        ' rather than dropping the employee.
        sql.Append("FROM M_NkyShainInfo LEFT JOIN M_NkyKoyouKbn  ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKoyouKbn.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKoyouKbn.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KoyouKbnID = M_NkyKoyouKbn.KoyouKbnID  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyYakushoku ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyYakushoku.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyYakushoku.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.YakushokuID = M_NkyYakushoku.YakushokuID  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyYakushoku.StartYmd AND M_NkyYakushoku.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyBuka ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBuka.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBuka.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.BukaCode = M_NkyBuka.BukaCode  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyBuka.StartYmd AND M_NkyBuka.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyJigyosho ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyJigyosho.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyJigyosho.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.JigyoshoCode = M_NkyJigyosho.JigyoshoCode  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyJigyosho.StartYmd AND M_NkyJigyosho.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainJyuminzei ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainJyuminzei.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainJyuminzei.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainJyuminzei.KanriID ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyShainJyuminzei.StartYmd AND M_NkyShainJyuminzei.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd  ")
        sql.Append(" LEFT JOIN T_NkyShoyoMeisai AS E ")
        sql.Append("	    ON M_NkyShainInfo.JimushoID = E.JimushoID ")
        sql.Append("     AND M_NkyShainInfo.NaibuID = E.NaibuID ")
        sql.Append("     AND M_NkyShainInfo.KanriID = E.KanriID ")
        sql.Append("     AND E.Tsuki =  0 ")
        sql.Append("     AND E.Kai = @Kai ")
        sql.Append("WHERE	M_NkyShainInfo.JimushoID = @JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = @NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = @KanriID  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd  ")
        sql.Append("	    AND (M_NkyShainInfo.ShainStatus = '1' ")
        sql.Append("	        OR (M_NkyShainInfo.ShainStatus = '3' ")
        sql.Append("	            AND (M_NkyShainInfo.NyushaYmd is NULL ")
        sql.Append("	                OR LEFT(CONVERT(VARCHAR, M_NkyShainInfo.NyushaYmd, 112), 6) <= LEFT(@Shikyubi, 6)))) ")
        sql.Append("	    AND (M_NkyShainInfo.TaishokuYmd is NULL ")
        sql.Append("	        OR LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,M_NkyShainInfo.TaishokuYmd) + 2 , 0), 112), 6) >= LEFT(@Shikyubi, 6) ")
        sql.Append("         OR E.MeisaiMakingKbn = 1) ")
        sql.Append("	    ORDER BY M_NkyShainInfo.BukaCode, M_NkyShainInfo.ShainCode ASC ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuYmd", GyomuYmd)
        prms.Add("@KanriID", KanriID)
        ' Unlike GetShainList, Shikyubi is bound whole; the SQL itself takes LEFT(@Shikyubi, 6)
        ' wherever it compares months.
        prms.Add("@Shikyubi", Shikyubi)
        prms.Add("@Kai", Kai)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Gathers one KanriID's M_NkyShainInfo row together with values from the surrounding masters
    ''' for Kai. Every time-sliced row, the employee's included, is chosen by Shikyubi rather than
    ''' by a business date.
    ''' </summary>
    Public Function SelectMesaiInitializeInfo(ByVal JimushoID As String, _
                                            ByVal NaibuID As Integer, _
                                            ByVal Kai As Integer, _
                                            ByVal Shikyubi As String, _
                                            ByVal KanriID As Integer, _
                                            ByVal ZennenNaibuID As Integer, _
                                            Optional ByVal con As SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlTransaction = Nothing, _
                                            Optional ByVal DataVersion As Integer = 0) _
                                             As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        ' The employee's rows are first copied into the temporary table #s, and the main SELECT
        ' reads #s under the alias M_NkyShainInfo, so the joins run against that employee only.
        ' @Shikyubi is compared directly to StartYmd and EndYmd, so it must be in the same form as
        ' those columns.
        sql.Append("(SELECT * into #s ")
        sql.Append("FROM M_NkyShainInfo ")
        sql.Append("WHERE	M_NkyShainInfo.JimushoID = @JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = @NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = @KanriID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd) ")
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShainInfo.ShainCode, ")
        sql.Append("	M_NkyShainInfo.ShainName, ")
        sql.Append("	M_NkyShainInfo.ShainNameFurigana, ")
        sql.Append("	M_NkyShainInfo.KoyouKbnID, ")
        sql.Append("	M_NkyKoyouKbn.KoyouKbnName, ")
        sql.Append("	M_NkyShainInfo.BukaCode, ")
        sql.Append("	M_NkyBuka.BukaName, ")
        sql.Append("	M_NkyShainInfo.YakushokuID, ")
        sql.Append("	M_NkyYakushoku.YakushokuName, ")
        sql.Append("	M_NkyShainInfo.JigyoshoCode, ")
        sql.Append("	M_NkyJigyosho.JigyoshoName, ")
        sql.Append("	M_NkyShainShoyoShikyubi.Shikyubi, ")
        sql.Append("	M_NkyShainInfo.Birthday, ")
        sql.Append("	M_NkyBasicInfo.HokenChoshuKbn, ")
        sql.Append("	M_NkyShainInfo.ShiharaiKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosu, ")
        sql.Append("	M_NkyBasicInfo.NichiShoteiRoudouJikan, ")
        sql.Append("	M_NkyBasicInfo.TsukiShoteiRoudouJikan, ")
        sql.Append("	M_NkyBasicInfo.TsukiShoteiRoudouNissu, ")
        sql.Append("	M_NkyBasicInfo.JikanKbn, ")
        sql.Append("	M_NkyBasicInfo.YuukyuFurikaeTanniKbn, ")
        sql.Append("	M_NkyShainInfo.ZennenKanriID, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.YuukyuKoushinTsuki, ")
        sql.Append("	M_NkyShainInfo.YuukyuMinusKbn, ")
        sql.Append("	M_NkyShainInfo.ZenkaiYuukyuFuyoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuKasanNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissu, ")
        sql.Append("	M_NkyShainInfo.YuukyuFuyoGendoNissuKei, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoKbn, ")
        sql.Append("	M_NkyShainInfo.JikanYuukyuFuyoNissu, ")
        sql.Append("	M_NkyBasicInfo.YuukyuKanzanJikan, ")
        sql.Append("	M_NkyShoyoShikyubi.ShoyoName, ")
        sql.Append("	M_NkyShainKanyuRireki.HihokenshaKbn AS KoyoHokenKbn, ")
        ' A missing M_NkyShainHoken.YakushokuKbn counts as '2'. Only the value '0' defers to
        ' M_NkyYakushoku.YakushokuKbn, itself defaulting to '2'. Examples: no insurance row gives
        ' '2'; '0' with Yakushoku '1' gives '1'; '0' with no Yakushoku row gives '2'; '1' gives
        ' '1'.
        sql.Append("	CASE WHEN ISNULL(M_NkyShainHoken.YakushokuKbn, '2') = '0' THEN ")
        sql.Append("	          ISNULL(M_NkyYakushoku.YakushokuKbn, '2') ")
        sql.Append("	     ELSE ISNULL(M_NkyShainHoken.YakushokuKbn, '2') END AS RodoHokenKbn, ")
        sql.Append("	M_NkyShainHoken.RousaiTaishoshaKbn AS RosaiHokenKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosuKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKojoKbn ")
        sql.Append("FROM #s as M_NkyShainInfo LEFT JOIN M_NkyKoyouKbn  ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKoyouKbn.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKoyouKbn.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KoyouKbnID = M_NkyKoyouKbn.KoyouKbnID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKoyouKbn.StartYmd AND M_NkyKoyouKbn.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyYakushoku ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyYakushoku.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyYakushoku.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.YakushokuID = M_NkyYakushoku.YakushokuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyYakushoku.StartYmd AND M_NkyYakushoku.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyBuka ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBuka.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBuka.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.BukaCode = M_NkyBuka.BukaCode  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBuka.StartYmd AND M_NkyBuka.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyJigyosho ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyJigyosho.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyJigyosho.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.JigyoshoCode = M_NkyJigyosho.JigyoshoCode  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyJigyosho.StartYmd AND M_NkyJigyosho.EndYmd  ")
        ' Restricted to Tsuki 0 and this Kai, like the M_NkyShoyoShikyubi join below, which
        ' additionally matches on the employee's ShikyuKbnID to supply ShoyoName.
        sql.Append("	LEFT JOIN M_NkyShainShoyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainShoyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainShoyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainShoyoShikyubi.KanriID ")
        sql.Append("		AND M_NkyShainShoyoShikyubi.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoShikyubi.Kai = @Kai ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoShikyubi.StartYmd AND M_NkyShainShoyoShikyubi.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainHoken ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHoken.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHoken.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHoken.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainKanyuRireki ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKanyuRireki.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKanyuRireki.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKanyuRireki.KanriID ")
        ' Only M_NkyShainKanyuRireki rows with HokenShubetsu 5 feed the KoyoHokenKbn column.
        sql.Append("		AND M_NkyShainKanyuRireki.HokenShubetsu = 5 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKanyuRireki.StartYmd AND M_NkyShainKanyuRireki.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShoyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShoyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShoyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShoyoShikyubi.Tsuki = 0 ")
        sql.Append("		AND M_NkyShoyoShikyubi.Kai = @Kai ")
        sql.Append("		AND M_NkyShainInfo.ShikyuKbnID = M_NkyShoyoShikyubi.ShikyuKbnID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoShikyubi.StartYmd AND M_NkyShoyoShikyubi.EndYmd  ")
        ' This is an INNER JOIN: if no M_NkyBasicInfo row covers Shikyubi, the query returns
        ' nothing even when the employee row exists.
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainFuyoNinzu ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainFuyoNinzu.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainFuyoNinzu.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainFuyoNinzu.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainFuyoNinzu.StartYmd AND M_NkyShainFuyoNinzu.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainHaigusha ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHaigusha.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHaigusha.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHaigusha.KanriID  ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@KanriID", KanriID)
        prms.Add("@Kai", Kai)
        prms.Add("@Shikyubi", Shikyubi)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Lists the layout items of KoumokuKbn '3' for KoyouKbnID, with their M_NkyShoyoShikyu
    ''' settings and this employee's Shikyu value for Kai. Both joins are INNER, so an item appears
    ''' only when both its master row and the employee's Tsuki 0 row for KanriID and Kai cover
    ''' Shikyubi. There is no ORDER BY, so row order is not fixed.
    ''' </summary>
    Public Function SelectShikyuData(ByVal JimushoID As String, _
                                        ByVal NaibuID As Integer, _
                                        ByVal Kai As Integer, _
                                        ByVal Shikyubi As String, _
                                        ByVal KanriID As Integer, _
                                        ByVal KoyouKbnID As Integer, _
                                        Optional ByVal con As SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlTransaction = Nothing, _
                                        Optional ByVal DataVersion As Integer = 0) _
                                         As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoShikyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainShoyoShikyu.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyShoyoShikyu.ShikyuHasuShori, ")
        sql.Append("	M_NkyShoyoShikyu.TitlePrintKbn, ")
        sql.Append("	M_NkyShoyoShikyu.ChinginShukeiKbn, ")
        sql.Append("	M_NkyShoyoShikyu.HoushuShukeiKbn, ")
        sql.Append("	M_NkyShainShoyoShikyu.Shikyu ")
        sql.Append("FROM M_NkyShoyoLayout  ")
        sql.Append("	INNER JOIN M_NkyShoyoShikyu ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoShikyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoShikyu.StartYmd AND M_NkyShoyoShikyu.EndYmd  ")
        sql.Append("	INNER JOIN M_NkyShainShoyoShikyu ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShainShoyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShainShoyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShainShoyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShainShoyoShikyu.KoumokuID ")
        sql.Append("		AND M_NkyShainShoyoShikyu.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoShikyu.Kai = @Kai ")
        sql.Append("		AND M_NkyShainShoyoShikyu.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoShikyu.StartYmd AND M_NkyShainShoyoShikyu.EndYmd  ")
        ' The layout rows themselves must cover Shikyubi and belong to KoyouKbnID, so employees
        ' with different KoyouKbnID get different item sets.
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyShoyoLayout.KoumokuKbn = '3' ")
        sql.Append("	AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@Shikyubi", Shikyubi)
        prms.Add("@KanriID", KanriID)
        prms.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Same shape as SelectShikyuData, for KoumokuKbn '4' against M_NkyShoyoKojo and
    ''' M_NkyShainShoyoKojo. It returns KojoHasuShori in place of ShikyuHasuShori and omits the two
    ''' Shukei columns, and it likewise has no ORDER BY.
    ''' </summary>
    Public Function SelectKojoData(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal Kai As Integer, _
                                    ByVal Shikyubi As String, _
                                    ByVal KanriID As Integer, _
                                    ByVal KoyouKbnID As Integer, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) _
                                     As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoKojo.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainShoyoKojo.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyShoyoKojo.KojoHasuShori, ")
        sql.Append("	M_NkyShoyoKojo.TitlePrintKbn, ")
        sql.Append("	M_NkyShainShoyoKojo.Kojo ")
        sql.Append("FROM M_NkyShoyoLayout  ")
        sql.Append("	INNER JOIN M_NkyShoyoKojo ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoKojo.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoKojo.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoKojo.StartYmd AND M_NkyShoyoKojo.EndYmd  ")
        sql.Append("	INNER JOIN M_NkyShainShoyoKojo ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShainShoyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShainShoyoKojo.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShainShoyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShainShoyoKojo.KoumokuID ")
        sql.Append("		AND M_NkyShainShoyoKojo.Tsuki = 0 ")
        sql.Append("		AND M_NkyShainShoyoKojo.Kai = @Kai ")
        sql.Append("		AND M_NkyShainShoyoKojo.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainShoyoKojo.StartYmd AND M_NkyShainShoyoKojo.EndYmd  ")
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        sql.Append("        	AND M_NkyShoyoLayout.KoumokuKbn = '4' ")
        sql.Append("	AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@Shikyubi", Shikyubi)
        prms.Add("@KanriID", KanriID)
        prms.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Lists the layout items of KoumokuKbn '5' with their M_NkyShoyoSonota settings. No
    ''' per-employee table is joined, so it takes no Kai or KanriID and returns the same rows for
    ''' every employee of a KoyouKbnID on a given Shikyubi.
    ''' </summary>
    Public Function SelectSonotaData(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal Shikyubi As String, _
                                    ByVal KoyouKbnID As Integer, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) _
                                     As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT  ")
        sql.Append("	M_NkyShoyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuID, ")
        sql.Append("	M_NkyShoyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyShoyoSonota.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShoyoSonota.TitlePrintKbn ")
        sql.Append("FROM M_NkyShoyoLayout  ")
        sql.Append("	INNER JOIN M_NkyShoyoSonota ")
        sql.Append("		ON M_NkyShoyoLayout.JimushoID = M_NkyShoyoSonota.JimushoID  ")
        sql.Append("		AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoSonota.NaibuID ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoSonota.KoumokuKbn ")
        sql.Append("		AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoSonota.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShoyoSonota.StartYmd AND M_NkyShoyoSonota.EndYmd  ")
        sql.Append("WHERE M_NkyShoyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyShoyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyShoyoLayout.StartYmd AND M_NkyShoyoLayout.EndYmd  ")
        sql.Append("        	AND M_NkyShoyoLayout.KoumokuKbn = '5' ")
        sql.Append("	AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Shikyubi", Shikyubi)
        prms.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Deletes one employee's Tsuki 0 rows for Kai from the table named by TableName, which must
    ''' carry JimushoID, NaibuID, Tsuki, Kai and KanriID columns. A table name cannot be bound as a
    ''' parameter, so it is spliced into the text only after ValidateTableName accepts it.
    ''' </summary>
    Public Function DeleteMeisaiInfo(ByVal TableName As String, _
                                   ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   ByVal Kai As Integer, _
                                   ByVal KanriId As Integer, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0) _
                                    As Integer
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append(String.Format("DELETE FROM {0} ", ValidateTableName(TableName)))
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Tsuki = 0  ")
        sql.Append("        	AND Kai = @Kai ")
        sql.Append("        	AND KanriID = @KanriID ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@KanriID", KanriId)

        If con Is Nothing Then
            Return ExecDelete(sqlText, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlText, prms, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Resets InputFlg to 0 and stamps the user and time on the M_NkyShoyoShikyubi rows with
    ''' ShikyuKbnID 0, Tsuki 0 and this Kai whose StartYmd..EndYmd covers Shikyubi. UpdateInputFlg
    ''' performs the same reset across Kai above 1, but only where no detail exists.
    ''' </summary>
    Public Function UpdateShikyubi(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal Kai As Integer, _
                                ByVal Shikyubi As String, _
                                ByVal UserID As String, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As Integer
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("UPDATE M_NkyShoyoShikyubi ")
        sql.Append("     SET InputFlg = 0, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND ShikyuKbnID = 0 ")
        sql.Append("        	AND Tsuki = 0  ")
        sql.Append("        	AND Kai = @Kai ")
        sql.Append("	        AND @Shikyubi BETWEEN StartYmd AND EndYmd ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@Shikyubi", Shikyubi)
        prms.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecDelete(sqlText, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlText, prms, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Returns one row per Kai with its number of Tsuki 0 detail rows, highest Kai first, so the
    ''' first row gives the latest Kai that has details. A Kai without rows is absent rather than
    ''' counted as zero, and an office with no details returns an empty table.
    ''' </summary>
    Public Function GetKakuGetsuCount(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As DataSet
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        ' COUNT(*) is aliased Count so callers can read it by name.
        sql.Append("SELECT Kai, COUNT(*) AS Count")
        sql.Append(" FROM T_NkyShoyoMeisai ")
        sql.Append(" WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Tsuki = 0 ")
        sql.Append(" GROUP BY Kai ")
        sql.Append(" ORDER BY Kai DESC")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, DataVersion)
        End If
    End Function

    Public Function UpdateMeisaiLockFlg(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal Kai As Integer, _
                                ByVal UserID As String, _
                                ByVal ShoriKbn As Integer, _
                                ByVal value As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) _
                                 As Integer
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("UPDATE T_NkyShoyoMeisai ")
        sql.Append("     SET LockFlg = @LockFlg, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")

        Select Case ShoriKbn
            Case SHORIKBN_NIKAGETSU
                ' Strictly below Kai here, whereas GetMeisaiCount's SHORIKBN_NIKAGETSU branch
                ' counts Kai <= Kai - 2.
                sql.Append("        	AND Kai < @Kai  ")
            Case SHORIKBN_KAIJYO
                sql.Append("        	AND Kai = @Kai  ")
        End Select

        sql.Append("        	AND Tsuki = 0 ")

        Dim sqlText As String = sql.ToString

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@UserID", UserID)
        prms.Add("@LockFlg", value)

        If con Is Nothing Then
            Return ExecDelete(sqlText, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, sqlText, prms, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Factory passed to ExecSelect by the generic selects. Each call builds a new DataSet with one
    ''' empty table named T_Data. CaseSensitive makes string comparisons in its tables' Select and
    ''' filter expressions case sensitive.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("T_Data")
        '大文字小文字を区別する
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Same role for GetShainList, but builds the typed NkyShainInfoData, with the same
    ''' case-sensitive setting.
    ''' </summary>
    Private Function GeShainTableInfo() As DataSet
        Dim ds As New NkyShainInfoData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Turns 'yyyyMMdd' into a Date by inserting slashes at 6 and then at 4; inserting at 6 first
    ''' keeps index 4 unshifted. For example, '20240315' becomes '202403/15' and then '2024/03/15'.
    ''' CDate parses with the current culture, and a string shorter than six characters makes Insert
    ''' throw.
    ''' </summary>
    Private Function ConvertString2Date(ByVal value As String) As Date
        Return CDate(value.Insert(6, "/").Insert(4, "/"))
    End Function

    ''' <summary>
    ''' Accepts only names made of word characters (letters, digits, underscore) and dots, such as
    ''' dbo.T_NkyShoyoMeisai. Spaces, brackets, quotes or semicolons throw ArgumentException. Null
    ''' or empty input comes back unchanged, leaving the statement without a table name.
    ''' </summary>
    Private Function ValidateTableName(ByVal name As String) As String
        If String.IsNullOrEmpty(name) Then
            Return name
        End If
        If Not Regex.IsMatch(name, "^[\w\.]+$") Then
            Throw New ArgumentException("Invalid table name.", "name")
        End If
        Return name
    End Function

    ''' <summary>
    ''' Reads one employee's Shikyubi for selectedKai, valid on gyomuYmd, as a scalar. ISNULL turns
    ''' a NULL column into 0 rather than NULL. The value is then DirectCast to Date, so it must come
    ''' back as a Date or the cast throws InvalidCastException.
    ''' </summary>
    Public Function GetShainShoyoShikyuubi(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As Integer, ByVal gyomuYmd As String, ByVal selectedKai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As Date
        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT ISNULL(Shikyubi, 0) ")
        sql.Append("  FROM M_NkyShainShoyoShikyubi ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("	    AND NaibuID = @NaibuID ")
        sql.Append("	    AND KanriID = @KanriID ")
        sql.Append("	    AND Tsuki = 0 ")
        sql.Append("	    AND Kai = @SelectedKai ")
        sql.Append("	    AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)
        prms.Add("@KanriID", kanriID)
        prms.Add("@GyomuYmd", gyomuYmd)
        prms.Add("@SelectedKai", selectedKai)

        If con Is Nothing Then
            Return DirectCast(MyBase.ExecScalar(sql.ToString, prms, dataVersion), Date)
        Else
            Return DirectCast(MyBase.ExecScalar(con, trans, sql.ToString, prms, dataVersion), Date)
        End If
    End Function

    ''' <summary>
    ''' Clears rows across every Kai and Tsuki of the office from tableName. In T_NkyShoyoMeisai
    ''' itself it deletes the rows with MeisaiMakingKbn 0. In any other table it deletes the rows
    ''' that have no T_NkyShoyoMeisai row with the same JimushoID, NaibuID, Tsuki, Kai and KanriID.
    ''' </summary>
    Public Function DeleteMitorokuMeisaiInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal tableName As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As Integer
        Dim sql As New System.Text.StringBuilder
        ' Both {0} placeholders, after DELETE FROM and inside the correlated subquery, are filled
        ' at the end by String.Format with the validated name; the text holds no other braces.
        sql.Append("DELETE FROM {0} ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        ' This match is exact and case sensitive, and a null tableName throws
        ' NullReferenceException here before validation. Deleting from T_NkyShoyoMeisai before the
        ' other tables shrinks what the NOT EXISTS test finds, so the order in which a caller
        ' clears tables decides how many rows go.
        If tableName.Equals("T_NkyShoyoMeisai") Then
            '正の明細テーブルの場合は、MeisaiMakingKbnに従う
            sql.Append("   AND MeisaiMakingKbn = 0 ")
        Else
            '明細（正）の存在を調べる
            sql.Append("   AND NOT EXISTS ")
            sql.Append("       (SELECT 'x' ")
            sql.Append("          FROM T_NkyShoyoMeisai ")
            sql.Append("         WHERE {0}.JimushoID = T_NkyShoyoMeisai.JimushoID ")
            sql.Append("           AND {0}.NaibuID = T_NkyShoyoMeisai.NaibuID ")
            sql.Append("           AND {0}.Tsuki = T_NkyShoyoMeisai.Tsuki ")
            sql.Append("           AND {0}.Kai = T_NkyShoyoMeisai.Kai ")
            sql.Append("           AND {0}.KanriID = T_NkyShoyoMeisai.KanriID) ")
        End If

        Dim prms As New ParameterCollection
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            Return ExecDelete(String.Format(sql.ToString, ValidateTableName(tableName)), prms, dataVersion)
        Else
            Return ExecDelete(con, trans, String.Format(sql.ToString, ValidateTableName(tableName)), prms, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' Resets InputFlg, with user and time, on every ShikyuKbnID 0, Tsuki 0 row of the office whose
    ''' Kai is above 1 and for which no detail of the same Kai has a Shikyubi inside the row's
    ''' StartYmd..EndYmd. Kai 1 rows are never touched.
    ''' </summary>
    Public Function UpdateInputFlg(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal userID As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As Integer
        Dim sql As New System.Text.StringBuilder
        sql.Append("UPDATE M_NkyShoyoShikyubi ")
        sql.Append("   SET InputFlg = 0 ")
        sql.Append("     , LastUpdateUserID = @UserID ")
        sql.Append("     , LastUpdateTime = GETDATE() ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        sql.Append("   AND ShikyuKbnID = 0 ")
        sql.Append("   AND Tsuki = 0 ")
        sql.Append("   AND 1 < Kai ")
        sql.Append("   AND NOT EXISTS ")
        sql.Append("      (SELECT 'x' ")
        sql.Append("         FROM T_NkyShoyoMeisai ")
        sql.Append("        WHERE M_NkyShoyoShikyubi.JimushoID = T_NkyShoyoMeisai.JimushoID ")
        sql.Append("          AND M_NkyShoyoShikyubi.NaibuID = T_NkyShoyoMeisai.NaibuID ")
        sql.Append("          AND M_NkyShoyoShikyubi.Tsuki = T_NkyShoyoMeisai.Tsuki ")
        sql.Append("          AND M_NkyShoyoShikyubi.Kai = T_NkyShoyoMeisai.Kai ")
        ' CONVERT style 112 renders the detail's Shikyubi as yyyymmdd, so 2024-07-10 becomes
        ' '20240710' before the BETWEEN test against StartYmd and EndYmd.
        sql.Append("          AND CONVERT(char(8), T_NkyShoyoMeisai.Shikyubi, 112) BETWEEN M_NkyShoyoShikyubi.StartYmd AND M_NkyShoyoShikyubi.EndYmd) ")

        Dim prms As New ParameterCollection
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)
        prms.Add("@UserID", userID)

        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, prms, dataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, prms, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' Counts the Tsuki 0 details for kai with MeisaiMakingKbn 1. DeleteMitorokuMeisaiInfo spares
    ''' rows with that flag in T_NkyShoyoMeisai, and the same flag keeps a retired employee in
    ''' GetShainList and SelectShainInfo.
    ''' </summary>
    Public Function GetTorokuMeisaiCount(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kai As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim sql As New System.Text.StringBuilder
        sql.Append("SELECT COUNT(*) FROM T_NkyShoyoMeisai ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        sql.Append("   AND Tsuki = 0 ")
        sql.Append("   AND Kai = @Kai ")
        sql.Append("   AND MeisaiMakingKbn = 1 ")

        Dim sqlText As String = sql.ToString

        Dim prms As New ParameterCollection
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)
        prms.Add("@Kai", kai)

        If con Is Nothing Then
            Return ExecSelect(sqlText, prms, AddressOf GeDBTableInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, prms, AddressOf GeDBTableInfo, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' Sets Genzeigaku to NULL, stamping user and time, on one employee's M_NkyShainShoyoShikyubi
    ''' rows for Kai and Tsuki 0. No StartYmd..EndYmd condition applies, so every time slice of that
    ''' Kai is cleared.
    ''' </summary>
    Public Function UpdateGenzeigaku(ByVal JimushoID As String, _
                            ByVal NaibuID As Integer, _
                            ByVal userID As String, _
                            ByVal Kai As Integer, _
                            ByVal KanriID As Integer, _
                            Optional ByVal con As SqlConnection = Nothing, _
                            Optional ByVal trans As SqlTransaction = Nothing, _
                            Optional ByVal DataVersion As Integer = 0) _
                             As Integer

        Dim prms As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        sql.Append("UPDATE M_NkyShainShoyoShikyubi ")
        sql.Append("     SET Genzeigaku = @Genzeigaku, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Kai = @Kai ")
        sql.Append("        	AND Tsuki = 0  ")
        sql.Append("        	AND KanriID = @KanriID ")

        Dim sqlText As String = sql.ToString

        ' DBNull.Value is bound so the column is written as SQL NULL; this method has no way to
        ' store a non-null amount.
        prms.Add("@Genzeigaku", DBNull.Value)
        prms.Add("@UserID", userID)
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@Kai", Kai)
        prms.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return ExecUpdate(sqlText, prms, DataVersion)
        Else
            Return ExecUpdate(con, trans, sqlText, prms, DataVersion)
        End If
    End Function
End Class

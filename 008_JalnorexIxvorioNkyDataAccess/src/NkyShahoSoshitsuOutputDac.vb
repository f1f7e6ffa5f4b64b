Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 該当者リスト・喪失者情報のDAC( Pap03 or Ixvorio )
''' </summary>
<ClassVersion("12.1.0")> _
    Public Class NkyShahoSoshitsuOutputDac
    Inherits DacBase

#Region " 定数 "

    ''' <summary>
    ''' commonInfo.Kobetsu is compared against these two values after TrimEnd. Both addWhereSql
    ''' and the parameter-adding code in each Select use the same tests, so the two constants
    ''' must stay identical in both places.
    ''' </summary>
    Private Const BY_RANGE As String = "範囲指定"
    Private Const BY_PERSON As String = "個別指定"

    '該当者リスト資格年月日のデフォルト値
    Private Const DEFAULT_FROM_DATE As String = "00000000"
    ''' <summary>
    ''' Both defaults are eight characters, so they compare correctly against the
    ''' CONVERT(CHAR(8), ..., 112) strings. Only Select9 applies them; Select12 leaves empty
    ''' bounds out.
    ''' </summary>
    Private Const DEFAULT_TO_DATE As String = "99999999"
#End Region

#Region "【09】データ抽出:被保険者喪失（届）用該当者リスト用データ取得処理(SelectList9)"

    ''' <summary>
    ''' 【09】データ抽出:被保険者喪失（届）用該当者リスト用データ取得処理(SelectList9)
    ''' </summary>
    ''' <param name="GyomuDate">業務基準日</param>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部処理ID</param>
    ''' <param name="commonInfo">共通項目情報</param>
    ''' <param name="dteTeishutsuBi">提出年月日</param>
    ''' <param name="dteShikakuBiFrom">該当者リスト資格年月日From値</param>
    ''' <param name="dteShikakuBiTo">該当者リスト資格年月日To値</param>
    ''' <param name="sort">ソートキー指定</param>
    Public Function Select9(ByVal GyomuDate As String _
                        , ByVal JimushoID As String _
                        , ByVal NaibuID As Integer _
                        , ByVal commonInfo As NkyCommonSelectCustomInfo _
                        , ByVal dteTeishutsuBi As String _
                        , ByVal dteShikakuBiFrom As String _
                        , ByVal dteShikakuBiTo As String _
                        , ByVal sort As Boolean _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                        , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                        , Optional ByVal DataVersion As Integer = 0 _
                        ) As DataSet

        ' Select9 builds one UNION of nine branches, each tagged with a two-digit ResultKind.
        ' Codes 11, 31 and 51 are pension (KouseiHo) losses whose date differs from the health
        ' loss date. Codes 22, 42 and 52 are health (KenkoHo) losses whose date differs from
        ' the pension loss date. Codes 23, 43 and 53 are losses of both on the same day. In
        ' each group the first code is a loss before the day before the 70th birthday, the
        ' second is on or after that day, and the third is for a NULL birthday. UNION matches
        ' columns by position, so every branch must keep the same select list in the same
        ' order. A column added to one branch has to be added to all nine at the same place.
        If String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) Then
            ' '00000000' compares at or below any eight-digit yyyymmdd text, so an empty From
            ' leaves the lower side of every branch range open without changing the shape of the
            ' comparison. The value is no longer empty afterwards. As a result addWhereSql writes
            ' its From filter, and the From parameter is bound in every Select9 call.
            dteShikakuBiFrom = DEFAULT_FROM_DATE
        End If
        ' Only trailing whitespace is removed before the emptiness test. A To made only of spaces
        ' counts as empty and is replaced, while any other value is kept exactly as passed,
        ' untrimmed.
        If String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd) Then
            ' '99999999' compares at or above any eight-digit date text, so an empty To leaves the
            ' upper side open. After both defaults the two bounds are always set. Every branch
            ' range test needs that, because each one names @dteShikakuBiFrom and @dteShikakuBiTo
            ' with no condition around them.
            dteShikakuBiTo = DEFAULT_TO_DATE
        End If

        ' One collection serves all nine branches. Each @ name is added once, even though the text
        ' repeats it in every branch, because command parameters bind by name for the whole
        ' statement.
        Dim prm As New ParameterCollection
        ' Collects nine parenthesised SELECTs separated by UNION and, last, one ORDER BY clause.
        ' The text is turned into a single string only after the sort clause has been appended.
        Dim strSql As New Text.StringBuilder

        '■SQL文組み立て

        '------------------------------------------------------
        '11.厚生年金保険の喪失（厚年喪失日が範囲内、健保と喪失日が異なる、70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        ' Picks the first health reference code. An employee with no JigyoshoCode takes it
        ' from Kigo, the M_NkyHoken row with JigyoshoID = 0. Otherwise, when
        ' HokenKaisha.KenpoKbn is '0', the office row Hoken is used, and for any other
        ' KenpoKbn the HokenKaisha row is used. A NULL KenpoKbn also lands in the ELSE branch
        ' and reads HokenKaisha.
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        ' For an employee with an office, KenpoKbn on the company-level row (JigyoshoID = 0,
        ' reached through C) decides which row supplies the code. Example: with an office-row code
        ' X and a company-row code Y, KenpoKbn '0' yields X, and KenpoKbn '1' yields Y.
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        ' In a UNION the result takes its column names from the first SELECT. The aliases written
        ' in this branch therefore name the columns of the whole Select9 result, and later
        ' branches line up with them only by position.
        strSql.Append("       END KenpoSeiriCode1 ")
        ' Uses the same conditions as KenpoSeiriCode1, so for any row both codes are read from the
        ' same one of Kigo, Hoken or HokenKaisha.
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        ' When KenpoKbn is '0' but the office has no M_NkyHoken row valid on @GyomuDate, Hoken is
        ' NULL and this code comes out NULL. That case has no fallback to the company row.
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        ' BukaCode is a sort key after IntKenpoCode. It is also the column that addWhereSql tests
        ' against the BukaCodeFrom and BukaCodeTo bounds.
        strSql.Append("      ,A.BukaCode ")
        ' ShainCode is the last sort key and the column tested against the ShainCodeFrom and
        ' ShainCodeTo bounds.
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        ' Birthday is output so the caller can see what decided the age group. Every branch other
        ' than 51, 52 and 53 ANDs in an age test that is unknown for a NULL birthday. A NULL here
        ' therefore always marks a row from one of those three branches.
        strSql.Append("      ,A.Birthday ")
        ' TaishokuYmd is only output. No condition in this query reads it.
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        ' The pension reference codes come straight from B. They are not resolved through the
        ' office tables the way the two health codes above are.
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        ' Both loss dates are output as stored, so a caller can see from them why a row landed in
        ' a single-loss branch or a same-day branch.
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' In the pension-only branches, the health remuneration is blanked when the employee
        ' has no KenkoHo row with HihokenshaKbn set on @GyomuDate. A missing KenkoHo row
        ' counts as 0 through ISNULL, so it is blanked as well. The same-day branches require
        ' both memberships and output D.KenpoHoushu unchanged.
        strSql.Append("      ,CASE WHEN ISNULL(KenkoHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KenpoHoushu END KenpoHoushu")
        ' The leading spaces keep this column apart from the KenpoHoushu alias above, whose
        ' fragment ends with no trailing space. The appended pieces rely on such spaces to keep
        ' SQL tokens separate. KounenHoushu is not masked here because this branch requires
        ' KouseiHo membership.
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        ' JigyoshoCode is the office sort key that addSortSql inserts when sort is True. It is
        ' also the column tested against the JigyoshoCodeFrom and JigyoshoCodeTo bounds.
        strSql.Append("      ,A.JigyoshoCode ")
        ' ResultKind is a two-character string, so the final ORDER BY sorts it as text. In
        ' Select9 the order is 11, 22, 23, 31, 42, 43, 51, 52, 53. A new code must keep two
        ' digits, or it will sort out of place.
        strSql.Append("      ,'11' AS ResultKind ")
        ' Numeric sort key for KenpoCode. As strings "10" sorts before "9", but as integers 9
        ' comes before 10. A value not of digits alone becomes 0, so those employees sort first
        ' within their ResultKind.
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        ' From here to the end of the list the columns are loss-reason fields read from B.
        ' Select12's select list stops at IntKenpoCode, so the tables from the two methods differ
        ' in width and in column set.
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        ' These reason flags and their dates are output as stored. Among them, only SoshitsuAge70
        ' and SoshitsuFugaitoDate are read by any condition.
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        ' SoshitsuAge70 and SoshitsuFugaitoDate are also tested in the WHERE of branches 31 and
        ' 43. When isAge70Futekiyo is True, addWhereSql's date filter tests them too.
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        ' A has no date condition in this FROM clause. The test that pins A to its master row
        ' valid on @GyomuDate is appended at the end of the branch by addWhereSql, so every branch
        ' depends on that call.
        strSql.Append("M_NkyShainInfo AS A ")
        ' B supplies both loss dates and all the loss-reason fields. The range, same-day and age
        ' tests of every branch all read from this single row.
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        ' INNER JOIN: an employee with no M_NkyShainHoken row valid on @GyomuDate is left out
        ' of every branch. All the other tables are LEFT JOINs and only blank out columns.
        ' BETWEEN includes both StartYmd and EndYmd, so a row ending on the business date
        ' still counts.
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        ' C is used only to reach Hoken and HokenKaisha. None of its own columns is output or
        ' tested.
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        ' Office row chosen by JigyoshoCode and valid on @GyomuDate. A NULL JigyoshoCode never
        ' matches, so C stays NULL.
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        ' D is the remuneration history row valid on @GyomuDate. When no row covers that day, both
        ' remuneration columns are NULL, whatever the masking CASE decides.
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        ' Derived table E gives one dependant count per employee. The inner FuyoB counts
        ' dependant rows that are valid on @GyomuDate, have a non-blank name, and have a
        ' FuyoResultKbn that is set and not '5'. The outer rows come from every
        ' M_NkyShainFuyosha row with no date filter, and DISTINCT collapses them to one row
        ' per employee and spouse state. Example: three dependant rows, of which one has
        ' FuyoResultKbn '5', plus a spouse with HaiKbn = 1 and HaiKojoKbn = 1, gives 2 + 1 =
        ' 3.
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        ' The spouse adds one only when both HaiKbn and HaiKojoKbn are 1. A spouse row with either
        ' flag different, or no spouse row valid on @GyomuDate, adds nothing. Example: two
        ' qualifying dependants and a spouse with HaiKbn 1 and HaiKojoKbn 0 give 2.
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        ' ISNULL turns "no qualifying dependants" into 0 before the spouse is added. An
        ' employee with only a qualifying spouse therefore gets 1, not NULL.
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        ' FuyoB is computed once per employee and joined back to each raw dependant row. Every row
        ' of one employee therefore carries the same count before DISTINCT reduces them.
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        ' Counts only rows that pass all three tests below. An employee whose dependant rows all
        ' fail them gets no FuyoB row, and the outer ISNULL turns that into 0.
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        ' LTRIM and RTRIM make a name made only of spaces count as blank, so such a row is
        ' never counted.
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        ' Grouping on the three keys gives at most one count row per employee, which keeps the
        ' join back to FuyoA from multiplying rows.
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        ' The alias FuyoA is reused inside this subquery, where it names the inner table. The
        ' subquery's WHERE and GROUP BY therefore read inner rows only. The outer FuyoA is matched
        ' in the ON clause that follows the closing parenthesis.
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        ' The count is joined back on all three keys, so a count from one employee never attaches
        ' to another employee's rows.
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        ' The spouse is joined per employee, not per dependant, so every dependant row of one
        ' employee sees the same HaiKbn and HaiKojoKbn.
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        ' The spouse row must be valid on @GyomuDate. An employee with no M_NkyShainFuyosha
        ' rows at all produces no outer row in E, so Fuyosu comes out NULL even when a spouse
        ' qualifies.
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        ' E is matched to A on all three keys. Because this is a LEFT JOIN, an employee with no E
        ' row keeps the branch row, with Fuyosu NULL.
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        ' F, KouseiHo and KenkoHo all read M_NkyShainKanyuRireki and differ only in the
        ' HokenShubetsu value each one fixes: '4', '3' and '1'. Changing one of those values would
        ' make the membership tests, or the HihokenshaKbn output column, read another insurance.
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        ' F supplies the HihokenshaKbn output column from the HokenShubetsu '4' history row.
        ' The qualification tests use the separate KouseiHo and KenkoHo joins, not F.
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        ' Kigo is the JigyoshoID = 0 row joined straight from A, so it is available even when
        ' the employee has no office.
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        ' Hoken also hangs off C, so it exists only when the employee's office row is valid on
        ' @GyomuDate.
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        ' HokenKaisha is joined through C.JimushoID and C.NaibuID, not through A, so it is
        ' NULL whenever C found no office row. An employee whose JigyoshoCode is set but has
        ' no M_NkyJigyosho row valid on @GyomuDate then gets NULL for both codes, because
        ' Hoken is NULL as well.
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        ' KouseiHo and KenkoHo are LEFT JOINs, so an employee missing one membership is kept in
        ' the row set. The WHERE then judges that employee through ISNULL(...,0), which treats a
        ' missing row the same as HihokenshaKbn 0.
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        ' KouseiHo is the HokenShubetsu '3' row valid on @GyomuDate. Its HihokenshaKbn drives
        ' every pension-side test and mask.
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        ' Joined on the same three keys as KouseiHo. Each of the two joins carries its own date
        ' test. A membership whose history row does not cover @GyomuDate is therefore treated as
        ' missing, even when the loss dates in B are set.
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        ' KenkoHo is the HokenShubetsu '1' row valid on @GyomuDate. Its HihokenshaKbn drives
        ' every health-side test and mask.
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        ' The WHERE holds one parenthesised group made of the range, membership and same-day
        ' tests. The age test and addWhereSql's text are ANDed after that group closes.
        strSql.Append("WHERE ")
        ' Range on the pension loss date as a yyyymmdd string. A NULL KounenSoshitsuYmd fails
        ' both comparisons, so branch 11 needs a pension loss date. A From after To gives an
        ' empty branch.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        ' The employee must hold KouseiHo with HihokenshaKbn = 1 on @GyomuDate. A missing
        ' KouseiHo row counts as 0 and is excluded.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 )")
        ' A pension loss is listed on its own only when it cannot be reported together with a
        ' health loss. That holds when the health loss date differs, when there is no health
        ' loss date, or when the employee has no KenkoHo row with HihokenshaKbn set on
        ' @GyomuDate. When the two CHAR(8) dates match and the employee is in KenkoHo, the row
        ' is left to the same-day branches 23, 43 and 53. Removing this test would list such
        ' an employee twice.
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KenpoSoshitsuYmd IS NULL) OR (ISNULL(KenkoHo.HihokenshaKbn,0) = 0) )) ")
        strSql.Append("AND ")
        ' Both sides are yyyymmdd text, whose string order matches date order. The boundary is the
        ' day before the 70th birthday. A 29 February birthday always lands on 28 February seventy
        ' years later, because that year is never a leap year, so its boundary is 27 February. A
        ' loss on the boundary day fails this strict test and goes to branch 31.
        strSql.Append("(CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112)) ")
        ' Called with isAge70Futekiyo left False, because this branch's WHERE has no SoshitsuAge70
        ' route for the extra OR to keep.
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        ' Each branch is wrapped in parentheses so that the ORDER BY from addSortSql applies
        ' to the whole UNION, not to the last branch.
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '31.厚生年金保険の喪失（70歳到達日の前日以降、70歳以上被用者不該当を含む）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' Same mask as branch 11. A pension-only loss at or past the boundary still blanks the
        ' health remuneration when the employee holds no health membership on @GyomuDate.
        strSql.Append("      ,CASE WHEN ISNULL(KenkoHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KenpoHoushu END KenpoHoushu")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Pension loss on or after the day before the 70th birthday, or a SoshitsuAge70
        ' non-applicability date in range.
        strSql.Append("      ,'31' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        ' The join block from here down is the one used by branch 11. A change to any join has to
        ' be repeated in all nine branches. Otherwise one employee could get different codes,
        ' counts or masks depending on which branch lists it.
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' The extra opening parenthesis groups the pension-date range with the SoshitsuAge70
        ' route. Either one can satisfy the date part, while the membership and same-day tests
        ' still apply to both.
        strSql.Append("(((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        ' This route needs SoshitsuAge70 = 1 and a non-applicability date between From and To. The
        ' age test below is still ANDed, so such a row also needs a pension loss date on or after
        ' the boundary. A NULL KounenSoshitsuYmd removes it.
        strSql.Append("  OR (B.SoshitsuAge70 = 1 AND @dteShikakuBiFrom <= CONVERT(CHAR(8), B.SoshitsuFugaitoDate ,112) AND CONVERT(CHAR(8), B.SoshitsuFugaitoDate ,112) <= @dteShikakuBiTo)) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 )")
        ' The same-day exclusion applies to both date routes. An employee who lost both on one day
        ' and holds both memberships is therefore left to the same-day branches, even when only
        ' SoshitsuFugaitoDate matched.
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KenpoSoshitsuYmd IS NULL) OR (ISNULL(KenkoHo.HihokenshaKbn,0) = 0))) ")

        ' The age test is ANDed after the grouped conditions close, so it applies whichever date
        ' route admitted the row.
        strSql.Append("AND ")
        ' Mirror of branch 11's strict test, with the sides swapped and <= used. For a row with a
        ' birthday and a pension loss date, exactly one of the two tests is true. A loss on the
        ' boundary day passes here.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112) <= CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, True))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '51.厚生年金保険の喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,CASE WHEN ISNULL(KenkoHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KenpoHoushu END KenpoHoushu")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Pension loss for an employee with a NULL Birthday. The age tests in branches 11 and
        ' 31 can never be true for such rows, so this branch is their only route into the
        ' list.
        strSql.Append("      ,'51' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Only the pension loss date is range-tested, and there is no SoshitsuFugaitoDate route as
        ' in branch 31. A NULL-birthday employee therefore enters only through KounenSoshitsuYmd.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 )")
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KenpoSoshitsuYmd IS NULL) OR (ISNULL(KenkoHo.HihokenshaKbn,0) = 0))) ")

        strSql.Append("AND ")
        ' Takes the place of the age split. Without it, rows with no birthday would appear in
        ' no pension branch at all.
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '22.健康保険の喪失（健保喪失日が範囲内、厚年と喪失日が異なる、70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' KenpoHoushu is not masked here, because this branch requires KenkoHo membership.
        strSql.Append("      ,D.KenpoHoushu ")
        ' Blanks the pension remuneration when the employee has no KouseiHo row with HihokenshaKbn
        ' set on @GyomuDate. This mirrors the health mask in branches 11, 31 and 51.
        strSql.Append("      ,CASE WHEN ISNULL(KouseiHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KounenHoushu END KounenHoushu")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Health loss before the day before the 70th birthday, on a date different from the
        ' pension loss date.
        strSql.Append("      ,'22' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Range on the health loss date. A NULL KenpoSoshitsuYmd fails it, so branch 22 needs
        ' a health loss date.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        ' The employee must hold KenkoHo with HihokenshaKbn = 1 on @GyomuDate. A missing row
        ' counts as 0 and is excluded.
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        ' A health loss is listed alone when the pension loss date differs, is NULL, or the
        ' employee has no pension membership on @GyomuDate. When the CHAR(8) dates match and
        ' KouseiHo is held, the row is left to branches 23, 43 and 53.
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KounenSoshitsuYmd IS NULL) Or (ISNULL(KouseiHo.HihokenshaKbn,0) = 0) )) ")
        strSql.Append("AND ")
        ' The age test reads the health loss date. The pension and health rows of one employee can
        ' therefore land on different sides of the boundary when the two dates straddle it.
        ' Example: a pension loss the day before the boundary goes to 11, and a health loss on the
        ' boundary goes to 42.
        strSql.Append("(CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '42.健康保険の喪失（70歳到達日の前日以降）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,CASE WHEN ISNULL(KouseiHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KounenHoushu END KounenHoushu")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'42' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' A NULL KenpoSoshitsuYmd fails both comparisons, so branch 42 needs a health loss date.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        ' Same exclusion as branch 22. Health-only losses with a birthday are therefore split
        ' between 22 and 42 by the age test alone.
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KounenSoshitsuYmd IS NULL) OR (ISNULL(KouseiHo.HihokenshaKbn,0) = 0) )) ")

        strSql.Append("AND ")
        ' With a birthday set, this test and branch 22's split health losses at the boundary day,
        ' which falls on this side.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112) <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '52.健康保険の喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        ' Same pension mask as branches 22 and 42.
        strSql.Append("      ,CASE WHEN ISNULL(KouseiHo.HihokenshaKbn,0) = 0 THEN NULL ELSE D.KounenHoushu END KounenHoushu")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Health loss with a NULL Birthday.
        strSql.Append("      ,'52' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Same health-date range as 22 and 42, so a NULL-birthday employee still needs a health
        ' loss date here.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        ' Same exclusion as 22 and 42, which leaves same-day cases with no birthday to branch 53.
        strSql.Append("AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <> CONVERT(CHAR(8), B.KounenSoshitsuYmd ,112)) OR (B.KounenSoshitsuYmd IS NULL) OR (ISNULL(KouseiHo.HihokenshaKbn,0) = 0) )) ")
        strSql.Append("AND ")
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '23.健康保険・厚生年金保険の同日喪失（70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' Both memberships are required in the same-day branches, so neither remuneration is
        ' masked.
        strSql.Append("      ,D.KenpoHoushu ")
        ' KounenHoushu is unmasked as well. In Select9, only the single-loss branches blank a
        ' remuneration column.
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Both lost on the same day, before the day before the 70th birthday.
        strSql.Append("      ,'23' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Only the health date is range-tested. The test below requires the pension date to equal
        ' it, so the pension date is in range too.
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        ' Both KouseiHo and KenkoHo must have HihokenshaKbn = 1 on @GyomuDate. This is the
        ' condition the single-loss branches negate, which keeps each employee to one of the
        ' two groups.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        ' Compares the stored values directly, not the CHAR(8) forms used elsewhere. A NULL on
        ' either side makes the equality unknown, so both loss dates must be set for a
        ' same-day row.
        strSql.Append("AND (B.KenpoSoshitsuYmd = B.KounenSoshitsuYmd)) ")

        strSql.Append("AND ")
        ' The boundary is tested on the health date alone. That is enough, because both dates are
        ' equal in this branch.
        strSql.Append("(CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '43.健康保険・厚生年金保険の同日喪失（70歳到達日の前日以降、70歳以上被用者不該当を含む）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' Not masked, for the same reason as in branch 23.
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Same-day loss on or after the boundary, or a SoshitsuAge70 non-applicability date in
        ' range.
        strSql.Append("      ,'43' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' As in branch 31, the date part is met either by the health loss date in range or by
        ' SoshitsuAge70 with a non-applicability date in range.
        strSql.Append("(((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        strSql.Append("  OR (B.SoshitsuAge70 = 1 AND @dteShikakuBiFrom <= CONVERT(CHAR(8), B.SoshitsuFugaitoDate ,112) AND CONVERT(CHAR(8), B.SoshitsuFugaitoDate ,112) <= @dteShikakuBiTo)) ")
        ' Both memberships are required. A SoshitsuAge70 employee without health membership is
        ' therefore absent here, but can still appear in branch 31, whose exclusion lets a missing
        ' KenkoHo through.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        ' Raw equality again. A row admitted only through SoshitsuFugaitoDate must still have two
        ' equal, non-NULL loss dates.
        strSql.Append("AND (B.KenpoSoshitsuYmd = B.KounenSoshitsuYmd)) ")

        strSql.Append("AND ")
        ' Counterpart of branch 23's strict test; the boundary day itself lands here.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)) ,112) <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo, True))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '53.健康保険・厚生年金保険の同日喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Same-day loss with a NULL Birthday.
        strSql.Append("      ,'53' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("      ,A.ShainNameFurigana ")
        strSql.Append("      ,A.ShainMyNumberID ")
        strSql.Append("      ,B.SoshitsuTaishoku ")
        strSql.Append("      ,B.SoshitsuTaishokuDate ")
        strSql.Append("      ,B.SoshitsuShibo ")
        strSql.Append("      ,B.SoshitsuShiboDate ")
        strSql.Append("      ,B.SoshitsuAge75 ")
        strSql.Append("      ,B.SoshitsuShogai ")
        strSql.Append("      ,B.SoshitsuShakaiHosho ")
        strSql.Append("      ,B.SoshitsuMoreThanTwo ")
        strSql.Append("      ,B.SoshitsuKeizoku ")
        strSql.Append("      ,B.SoshitsuSonota ")
        strSql.Append("      ,B.SoshitsuSonotaComment ")
        strSql.Append("      ,B.SoshitsuKaishuTempu ")
        strSql.Append("      ,B.SoshitsuKaishuFuno ")
        strSql.Append("      ,B.SoshitsuKaishuMesshitsu ")
        strSql.Append("      ,B.SoshitsuAge70 ")
        strSql.Append("      ,B.SoshitsuFugaitoDate ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN (SELECT DISTINCT FuyoA.JimushoID, ")
        strSql.Append("                           FuyoA.NaibuID, ")
        strSql.Append("                           FuyoA.KanriID, ")
        strSql.Append("                           CASE WHEN HaiguA.HaiKbn = 1 AND HaiguA.HaiKojoKbn = 1 ")
        strSql.Append("                           THEN ISNULL(Fuyosu, 0) + 1")
        strSql.Append("                           ELSE ISNULL(Fuyosu, 0) END AS Fuyosu ")
        strSql.Append("           FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("           LEFT JOIN (SELECT FuyoA.JimushoID, ")
        strSql.Append("                             FuyoA.NaibuID, ")
        strSql.Append("                             FuyoA.KanriID, ")
        strSql.Append("                             COUNT(*) Fuyosu ")
        strSql.Append("                      FROM M_NkyShainFuyosha FuyoA ")
        strSql.Append("                      WHERE (LTRIM(RTRIM(FuyoA.FuyoName)) <> '') ")
        strSql.Append("                        AND @GyomuDate BETWEEN FuyoA.StartYmd AND FuyoA.EndYmd ")
        strSql.Append("                        AND FuyoA.FuyoResultKbn IS NOT NULL AND FuyoA.FuyoResultKbn <> '5' ")
        strSql.Append("                      GROUP BY FuyoA.JimushoID, ")
        strSql.Append("                               FuyoA.NaibuID, ")
        strSql.Append("                               FuyoA.KanriID) FuyoB ON ")
        strSql.Append("                      FuyoA.JimushoID = FuyoB.JimushoID ")
        strSql.Append("                  AND FuyoA.NaibuID = FuyoB.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = FuyoB.KanriID ")
        strSql.Append("           LEFT JOIN M_NkyShainHaigusha HaiguA ON ")
        strSql.Append("                      FuyoA.NaibuID = HaiguA.NaibuID ")
        strSql.Append("                  AND FuyoA.KanriID = HaiguA.KanriID ")
        strSql.Append("                  AND FuyoA.JimushoID = HaiguA.JimushoID ")
        strSql.Append("                  AND @GyomuDate BETWEEN HaiguA.StartYmd AND HaiguA.EndYmd) AS E ON ")
        strSql.Append("      E.JimushoID = A.JimushoID ")
        strSql.Append("      AND E.NaibuID = A.NaibuID ")
        strSql.Append("      AND E.KanriID = A.KanriID ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("((@dteShikakuBiFrom <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) AND CONVERT(CHAR(8), B.KenpoSoshitsuYmd ,112) <= @dteShikakuBiTo) ")
        ' Both memberships and raw equality, as in branches 23 and 43.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND (B.KenpoSoshitsuYmd = B.KounenSoshitsuYmd)) ")
        strSql.Append("AND ")
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        '各SQL文に適当な項目でソートする。
        strSql.Append(addSortSql(sort))

        ' Parameters are added after the SQL text is built. Every name added below must match
        ' one that addWhereSql or a branch actually wrote, under the same conditions.
        Dim strExecSql As String = strSql.ToString

        'パラメータセットWhere句にあわせる
        '共通の予約語
        prm.Add("@GyomuDate", GyomuDate)
        ' @JimushoID and @NaibuID are referenced in every branch through addWhereSql, so they
        ' are always added. @GyomuDate is also used in every join.
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        '範囲指定の場合
        If BY_RANGE.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            ' Each range bound is added only when it is non-empty after TrimEnd, the same test
            ' addWhereSql used to write it. The trimmed value is what gets bound. Example:
            ' JigyoshoFrom 'A01  ' is bound as 'A01'.
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
                prm.Add("@JigyoshoCodeFrom", NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd) Then
                prm.Add("@JigyoshoCodeTo", NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd)
            End If
            ' Department bounds follow the same rule. Supplying only BukaCodeTo gives an upper
            ' limit and no lower one.
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
                prm.Add("@BukaCodeFrom", NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd) Then
                prm.Add("@BukaCodeTo", NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd)
            End If
            ' Employee-code bounds work the same way. A From equal to To selects that one code by
            ' text comparison.
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainFrom).TrimEnd) Then
                prm.Add("@ShainCodeFrom", NullReplace.NStr(commonInfo.ShainFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainTo).TrimEnd) Then
                prm.Add("@ShainCodeTo", NullReplace.NStr(commonInfo.ShainTo).TrimEnd)
            End If
        End If
        ' After the defaults applied at the start, this test always passes in Select9, so
        ' @dteShikakuBiFrom is always bound. The string is bound as held and compared as text
        ' against CHAR(8) yyyymmdd values. It must therefore be in that eight-digit form for the
        ' range to follow date order.
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) Then
            prm.Add("@dteShikakuBiFrom", dteShikakuBiFrom)
        End If
        ' This test always passes too, for the same reason. The branch range tests need this
        ' parameter in every call.
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd) Then
            prm.Add("@dteShikakuBiTo", dteShikakuBiTo)
        End If
        '個別指定の場合
        If BY_PERSON.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            ' Numbering starts at 0 and must match the @KanriIDList names written in
            ' addWhereSql. An index added there without a parameter here would leave the name
            ' undeclared.
            For i As Integer = 0 To commonInfo.SelectList.Length - 1
                ' The same index builds the name and picks the value, so @KanriIDList0 holds
                ' SelectList(0), @KanriIDList1 holds SelectList(1), and so on. Example: three
                ' selected employees bind @KanriIDList0 to @KanriIDList2, the same names that
                ' addWhereSql wrote into each branch.
                prm.Add("@KanriIDList" & NullReplace.NStr(i), commonInfo.SelectList(i))
            Next
        End If

        'SQL実行
        If con Is Nothing Then
            ' Without a caller connection, the overload without connection or transaction is
            ' used.
            Return Me.ExecSelect(strExecSql, prm, AddressOf GetResult9, DataVersion)
        Else
            ' With a caller connection, the query runs on that connection and the transaction
            ' passed in.
            Return Me.ExecSelect(con, trans, strExecSql, prm, AddressOf GetResult9, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 戻り値情報の初期化と戻り値の返却
    ''' </summary>
    Private Function GetResult9() As DataSet

        '戻り値の初期化
        Dim Result9 As New DataSet
        ' Makes string comparisons inside this DataSet, such as filtering and sorting on code
        ' columns, case-sensitive. The single table is named Result9.
        Result9.CaseSensitive = True
        ' CaseSensitive is set before the table is added. A DataTable inside a DataSet takes the
        ' DataSet's CaseSensitive value unless the table sets its own.
        Result9.Tables.Add("Result9")

        '戻り値の返却
        Return Result9

    End Function
#End Region


#Region "【12】データ抽出:被保険者喪失（届）用該当者リスト用データ取得処理(SelectList12)"

    ''' <summary>
    ''' 【12】データ抽出:被保険者喪失（届）用該当者リスト用データ取得処理(SelectList12)
    ''' </summary>
    ''' <param name="GyomuDate">業務基準日</param>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部処理ID</param>
    ''' <param name="commonInfo">共通項目情報</param>
    ''' <param name="dteTeishutsuBi">提出年月日</param>
    ''' <param name="dteShikakuBiFrom">該当者リスト資格年月日From値</param>
    ''' <param name="dteShikakuBiTo">該当者リスト資格年月日To値</param>
    ''' <param name="sort">ソートキー指定</param>
    Public Function Select12(ByVal GyomuDate As String _
                        , ByVal JimushoID As String _
                        , ByVal NaibuID As Integer _
                        , ByVal commonInfo As NkyCommonSelectCustomInfo _
                        , ByVal dteTeishutsuBi As String _
                        , ByVal dteShikakuBiFrom As String _
                        , ByVal dteShikakuBiTo As String _
                        , ByVal sort As Boolean _
                        , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                        , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                        , Optional ByVal DataVersion As Integer = 0 _
                        ) As DataSet

        ' Select12 builds a UNION of twelve branches. In text order the ResultKind values are
        ' 14, 25, 26, 34, 45, 46, 54, 55, 56, 57, 67, 77. Unlike Select9, the branches carry
        ' no date range of their own, and empty From or To values are not defaulted. The date
        ' filter comes only from addWhereSql and disappears when both are empty. Fuyosu is
        ' read from M_NkyShainFuyoNinzu, and the select list is shorter than Select9's. As in
        ' Select9, every branch must keep the same columns in the same order.
        Dim prm As New ParameterCollection
        ' Receives twelve parenthesised SELECTs joined by UNION, then the ORDER BY from
        ' addSortSql. Each Select12 select list ends at IntKenpoCode.
        Dim strSql As New Text.StringBuilder

        '■SQL文組み立て

        '------------------------------------------------------
        '14.厚生年金保険の喪失（70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        ' No remuneration is masked in Select12. Both values come straight from D, even for an
        ' employee who holds only one of the two memberships.
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Pension loss before the day before the 70th birthday. Same-day losses are not
        ' excluded here.
        strSql.Append("      ,'14' AS ResultKind ")
        ' The select list ends here. Because UNION takes column names from the first SELECT, this
        ' branch's aliases name the columns of the Select12 result.
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        ' From here the join block is shared word for word by all twelve branches. It matches
        ' Select9's joins except for E, so a change to any other join has to be repeated in every
        ' branch of both methods.
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        ' Dependant count taken as stored in M_NkyShainFuyoNinzu for @GyomuDate. No recount is
        ' done as in Select9.
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        ' E follows the same point-in-time rule as the other joins. When no stored row covers
        ' @GyomuDate, Fuyosu is NULL.
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Keeps employees with at least one loss date set. Employees with neither date go to
        ' branches 67, 77 and 57.
        strSql.Append("(NOT ((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        ' Pension membership on @GyomuDate is required. A missing KouseiHo row counts as 0.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' A NULL KounenSoshitsuYmd makes this test unknown. Branch 14 therefore needs a pension
        ' loss date, even though the first test also accepts rows with only a health loss date.
        strSql.Append("(CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112)) ")
        ' With empty From and To, no date limit is applied to this branch.
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")


        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '34.厚生年金保険の喪失（70歳到達日の前日以降）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Pension loss on or after the day before the 70th birthday.
        strSql.Append("      ,'34' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("( NOT((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        ' As in branch 14, only pension membership is required. The health membership does not
        ' matter here.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' The boundary day goes here, as in Select9's on-or-after branches. A NULL pension date
        ' fails this test as well.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112) <= CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '54.厚生年金保険の喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'54' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Unlike 14 and 34, nothing here requires a pension loss date. An employee with only a
        ' health loss date and pension membership passes both the first test and the birthday
        ' test.
        strSql.Append("( NOT((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' Takes the place of the age split for employees with no birthday.
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '25.健康保険の喪失（70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Health loss before the day before the 70th birthday.
        strSql.Append("      ,'25' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Branches 14 and 25 do not exclude same-day losses. An employee who loses both on one
        ' day before the boundary appears under 14, 25 and 26. UNION keeps all three rows
        ' because ResultKind differs.
        strSql.Append("( NOT((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        ' Health membership on @GyomuDate is required. A missing KenkoHo row counts as 0.
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' A NULL KenpoSoshitsuYmd makes this unknown, so branch 25 needs a health loss date.
        strSql.Append("(CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '45.健康保険の喪失（70歳到達日の前日以降）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Health loss on or after the day before the 70th birthday.
        strSql.Append("      ,'45' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("( NOT((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        ' Only health membership is required, mirroring branch 34.
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' A NULL KenpoSoshitsuYmd fails this test, so branch 45 also needs a health loss date.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112) <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '55.健康保険の喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'55' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("( NOT((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) OR (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112))) ")
        strSql.Append("AND (isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")


        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '26.健康保険・厚生年金保険の同日喪失（70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Both lost on the same day, before the boundary.
        strSql.Append("      ,'26' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Equal CHAR(8) values need both dates set. A NULL on either side makes the test
        ' unknown.
        strSql.Append("(CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112)) ")
        ' Both memberships on @GyomuDate are required.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' The age split uses the health date. The two dates share a day here, so the pension date
        ' would give the same result. Unlike Select9's raw equality, the CHAR(8) test above treats
        ' two values with different times on one day as the same day.
        strSql.Append("(CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '46.健康保険・厚生年金保険の同日喪失（70歳到達日の前日以降）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Same-day loss on or after the boundary. There is no SoshitsuFugaitoDate route,
        ' unlike Select9's branch 43.
        strSql.Append("      ,'46' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Day-level equality as in branch 26; a NULL on either side fails it.
        strSql.Append("(CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112)) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' The boundary day itself belongs here, not to branch 26.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112) <= CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '56.健康保険・厚生年金保険の同日喪失（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'56' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("(CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) = CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112)) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '67.健康保険・厚生年金保険とも喪失日なし（現在日が70歳到達日の前日より前）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        ' Neither loss date set and still before the boundary as of the server date.
        strSql.Append("      ,'67' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Both dates must be NULL. This is the exact complement of the first test in branches
        ' 14 to 55, so with memberships in place no employee escapes both groups.
        strSql.Append("(((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) ) ")
        ' Both memberships on @GyomuDate are required, so an employee holding only one of them
        ' with no loss dates is not listed.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' Uses the database server's current date, not @GyomuDate. The same inputs can move an
        ' employee from 67 to 77 as the days pass. Example: the day before the 70th birthday
        ' itself already counts as 77.
        strSql.Append("(CONVERT(CHAR(8), GETDATE(), 112) < CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112)) ")
        ' addWhereSql's date tests compare the loss dates, which are both NULL in this branch.
        ' When From or To is given, those tests are unknown and drop every row, so branches 67, 77
        ' and 57 return rows only when both bounds are empty.
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")
        '------------------------------------------------------
        '77.健康保険・厚生年金保険とも喪失日なし（現在日が70歳到達日の前日以降）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'77' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        ' Same both-NULL test as branch 67. Together, 67, 77 and 57 cover every employee who has
        ' no loss dates and both memberships, whatever the birthday.
        strSql.Append("(((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) ) ")
        ' An employee who holds only one membership and has no loss dates appears in none of the
        ' twelve branches. The loss-date branches need at least one date, and these three need
        ' both memberships.
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' With <=, the boundary day falls in this branch. Branches 67 and 77 therefore split on
        ' the same day as the loss-date branches, but measured against today.
        strSql.Append("(CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, A.Birthday)), 112) <= CONVERT(CHAR(8), GETDATE(), 112)) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        strSql.Append("UNION ")

        '------------------------------------------------------
        '57.健康保険・厚生年金保険とも喪失日なし（生年月日不明）
        strSql.Append("(SELECT B.KenpoCode ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode1 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END ")
        strSql.Append("       END KenpoSeiriCode1 ")
        strSql.Append("      ,CASE WHEN A.JigyoshoCode IS NULL THEN Kigo.KenpoSeiriCode2 ELSE ")
        strSql.Append("             CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END ")
        strSql.Append("       END KenpoSeiriCode2 ")
        strSql.Append("      ,A.BukaCode ")
        strSql.Append("      ,A.ShainCode ")
        strSql.Append("      ,A.ShainName ")
        strSql.Append("      ,A.Birthday ")
        strSql.Append("      ,A.TaishokuYmd ")
        strSql.Append("      ,A.Seibetsu ")
        strSql.Append("      ,A.KounaiinKbn ")
        strSql.Append("      ,F.HihokenshaKbn ")
        strSql.Append("      ,B.KounenCode1 ")
        strSql.Append("      ,B.KounenCode2 ")
        strSql.Append("      ,B.KenpoSoshitsuYmd ")
        strSql.Append("      ,B.KounenSoshitsuYmd ")
        strSql.Append("      ,D.KenpoHoushu ")
        strSql.Append("      ,D.KounenHoushu ")
        strSql.Append("      ,E.Fuyosu ")
        strSql.Append("      ,A.JigyoshoCode ")
        strSql.Append("      ,'57' AS ResultKind ")
        strSql.Append("      ,case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end IntKenpoCode ")
        strSql.Append("FROM ")
        strSql.Append("M_NkyShainInfo AS A ")
        strSql.Append("INNER JOIN M_NkyShainHoken AS B ")
        strSql.Append("ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.KanriID = B.KanriID AND (@GyomuDate BETWEEN B.StartYmd AND B.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyJigyosho AS C ")
        strSql.Append("ON A.JimushoID = C.JimushoID AND A.NaibuID = C.NaibuID AND A.JigyoshoCode = C.JigyoshoCode AND (@GyomuDate BETWEEN C.StartYmd AND C.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainToukyuRireki AS D ")
        strSql.Append("ON A.JimushoID = D.JimushoID AND A.NaibuID = D.NaibuID AND A.KanriID = D.KanriID AND (@GyomuDate BETWEEN D.StartYmd AND D.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainFuyoNinzu AS E ")
        strSql.Append("ON A.JimushoID = E.JimushoID AND A.NaibuID = E.NaibuID AND A.KanriID = E.KanriID AND (@GyomuDate BETWEEN E.StartYmd AND E.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyShainKanyuRireki AS F ")
        strSql.Append("ON A.JimushoID = F.JimushoID AND A.NaibuID = F.NaibuID AND A.KanriID = F.KanriID AND (@GyomuDate BETWEEN F.StartYmd AND F.EndYmd) AND F.HokenShubetsu = '4' ")
        strSql.Append("LEFT JOIN M_NkyHoken Kigo ")
        strSql.Append("ON A.JimushoID = Kigo.JimushoID AND A.NaibuID = Kigo.NaibuID AND Kigo.JigyoshoID = 0 AND (@GyomuDate BETWEEN Kigo.StartYmd AND Kigo.EndYmd) ")
        strSql.Append("LEFT JOIN M_NkyHoken Hoken ")
        strSql.Append("ON Hoken.JimushoID = C.JimushoID AND Hoken.NaibuID = C.NaibuID AND Hoken.JigyoshoID = C.JigyoshoID AND @GyomuDate  BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
        strSql.Append("LEFT JOIN M_NkyHoken HokenKaisha ")
        strSql.Append("ON HokenKaisha.JimushoID = C.JimushoID AND HokenKaisha.NaibuID = C.NaibuID AND HokenKaisha.JigyoshoID = 0 AND @GyomuDate  BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON ")
        strSql.Append("KouseiHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KouseiHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KouseiHo.KanriID = A.KanriID ")
        strSql.Append("AND KouseiHo.HokenShubetsu='3' ")
        strSql.Append("AND @GyomuDate  BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
        strSql.Append("LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON ")
        strSql.Append("KenkoHo.JimushoID = A.JimushoID ")
        strSql.Append("AND KenkoHo.NaibuID = A.NaibuID ")
        strSql.Append("AND KenkoHo.KanriID = A.KanriID ")
        strSql.Append("AND KenkoHo.HokenShubetsu='1' ")
        strSql.Append("AND @GyomuDate  BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
        strSql.Append("WHERE ")
        strSql.Append("(((B.KounenSoshitsuYmd IS NULL) AND (B.KenpoSoshitsuYmd IS NULL)) ) ")
        strSql.Append("AND (isnull(KouseiHo.HihokenshaKbn,0) = 1 AND isnull(KenkoHo.HihokenshaKbn,0) = 1)")
        strSql.Append("AND ")
        ' Takes the place of the server-date age split for employees with no birthday.
        strSql.Append("(A.Birthday IS NULL) ")
        strSql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
        strSql.Append(")")

        '------------------------------------------------------
        '各SQL文に適当な項目でソートする。
        strSql.Append(addSortSql(sort))

        Dim strExecSql As String = strSql.ToString

        'パラメータセットWhere句にあわせる
        '共通の予約語
        prm.Add("@GyomuDate", GyomuDate)
        ' Bound in every call, because addWhereSql writes @JimushoID, @NaibuID and the A validity
        ' test into every branch.
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        '範囲指定の場合
        If BY_RANGE.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
                ' Office bounds are bound under the same non-empty tests addWhereSql used, with
                ' trimmed values, as in Select9.
                prm.Add("@JigyoshoCodeFrom", NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd) Then
                prm.Add("@JigyoshoCodeTo", NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
                prm.Add("@BukaCodeFrom", NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd) Then
                prm.Add("@BukaCodeTo", NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainFrom).TrimEnd) Then
                prm.Add("@ShainCodeFrom", NullReplace.NStr(commonInfo.ShainFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainTo).TrimEnd) Then
                prm.Add("@ShainCodeTo", NullReplace.NStr(commonInfo.ShainTo).TrimEnd)
            End If
        End If
        ' No defaulting happened in Select12, so an empty From skips this parameter. The
        ' matching text in addWhereSql is skipped under the same test.
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) Then
            prm.Add("@dteShikakuBiFrom", dteShikakuBiFrom)
        End If
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd) Then
            ' An empty To likewise adds no parameter and no upper bound. With both bounds empty,
            ' the loss-date branches are limited only by membership, age and the code filters.
            prm.Add("@dteShikakuBiTo", dteShikakuBiTo)
        End If
        '個別指定の場合
        If BY_PERSON.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            For i As Integer = 0 To commonInfo.SelectList.Length - 1
                prm.Add("@KanriIDList" & NullReplace.NStr(i), commonInfo.SelectList(i))
            Next
        End If

        'SQL実行
        If con Is Nothing Then
            ' Same connection choice as Select9, with GetResult12 supplying the Result12 table.
            Return Me.ExecSelect(strExecSql, prm, AddressOf GetResult12, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strExecSql, prm, AddressOf GetResult12, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 戻り値情報の初期化と戻り値の返却
    ''' </summary>
    Private Function GetResult12() As DataSet

        '戻り値の初期化
        Dim Result12 As New DataSet
        ' Same setup as GetResult9, under the table name Result12. The columns differ because the
        ' Select12 select list is shorter.
        Result12.CaseSensitive = True
        Result12.Tables.Add("Result12")

        '戻り値の返却
        Return Result12

    End Function
#End Region

#Region "private function"

    ''' <summary>
    ''' [SELECT1～].FROM以降の可変部分(各SELECT文で共通なのでソートはつけない)
    ''' </summary>
    Private Function addWhereSql(ByVal commonInfo As NkyCommonSelectCustomInfo _
                               , ByVal dteTeishutsuBi As String _
                               , ByVal dteShikakuBiFrom As String _
                               , ByVal dteShikakuBiTo As String _
                               , Optional ByVal isAge70Futekiyo As Boolean = False _
                               ) As String
        ' Builds the filter tail shared by every branch. The text starts with " AND" and is
        ' appended straight after a branch's own conditions, so it must never begin with WHERE
        ' or end with a dangling operator. It is called once per branch, so the same parameter
        ' names appear in every branch of the UNION. One ParameterCollection serves them all,
        ' which only works because each name keeps one meaning across branches.
        Dim strSql As New Text.StringBuilder

        'WHERE ・・・画面で選択した条件を指定する。
        strSql.Append(" AND A.JimushoID = @JimushoID ")
        ' Every branch is limited to one JimushoID and NaibuID. These two tests are always
        ' present, even when no other filter is chosen.
        strSql.Append("   AND A.NaibuID = @NaibuID ")

        ' Range filters apply only when Kobetsu equals BY_RANGE after trimming. Any value
        ' other than the two constants adds no office, department or employee filter.
        If BY_RANGE.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then

            ' The code columns are compared as strings in the database collation, not as
            ' numbers. Example: with From "2", code "10" is excluded because "10" sorts before
            ' "2". Each bound is optional on its own, so a lone From is open-ended above.
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
                strSql.Append("   AND A.JigyoshoCode >= @JigyoshoCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd) Then
                ' A To bound alone gives an upper limit only. An employee with a NULL JigyoshoCode
                ' fails any office bound, because the comparison is unknown.
                strSql.Append("   AND A.JigyoshoCode <= @JigyoshoCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
                ' Department bounds follow the same rules; a NULL BukaCode fails them.
                strSql.Append("   AND A.BukaCode >= @BukaCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd) Then
                strSql.Append("   AND A.BukaCode <= @BukaCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainFrom).TrimEnd) Then
                ' Employee-code bounds work the same way. With From greater than To as text, no
                ' employee passes.
                strSql.Append("   AND A.ShainCode >= @ShainCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainTo).TrimEnd) Then
                strSql.Append("   AND A.ShainCode <= @ShainCodeTo ")
            End If

        ElseIf BY_PERSON.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            ' A single employee gets one equality, without the OR group.
            If commonInfo.SelectList.Length = 1 Then
                ' The suffix is 0, so the text names @KanriIDList0, the first parameter the Select
                ' methods bind from SelectList.
                strSql.Append("   AND (A.KanriID = @KanriIDList" & NullReplace.NStr(0) & ")")
            Else
                ' The OR list is wrapped in parentheses so that it combines with the
                ' surrounding AND tests as one condition. Example: three IDs give "AND (
                ' (A.KanriID = @KanriIDList0) OR (A.KanriID = @KanriIDList1) OR (A.KanriID =
                ' @KanriIDList2))".
                strSql.Append("AND (")
                ' Each index writes one equality naming @KanriIDList plus the index, matching the
                ' parameters the Select methods bind from the same array. This group is written
                ' for any length other than 1, so SelectList must hold at least one entry in this
                ' mode.
                For i As Integer = 0 To commonInfo.SelectList.Length - 1
                    ' The last test gets no trailing OR, so the group closes on a complete
                    ' condition. Example: two IDs give "(A.KanriID = @KanriIDList0) OR (A.KanriID
                    ' = @KanriIDList1)" inside the brackets.
                    If i = commonInfo.SelectList.Length - 1 Then
                        strSql.Append("   (A.KanriID = @KanriIDList" & NullReplace.NStr(i) & ")")
                    Else
                        strSql.Append("   (A.KanriID = @KanriIDList" & NullReplace.NStr(i) & ") OR")
                    End If
                Next
                strSql.Append(")")
            End If
        End If

        ' Picks the employee master row valid on @GyomuDate, matching the point-in-time rule
        ' used by every join. Without it, an employee with several history rows would be
        ' listed once per row.
        strSql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' This date filter is looser than the range tests inside each Select9 branch: it
        ' passes if either loss date is on or after From. In Select9 it therefore never
        ' removes a row that the branch's own condition kept. In Select12 the branches have no
        ' date range of their own, so these two blocks are the only date filter, and an empty
        ' From or To leaves that side open.
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd) Then
            ' With Select9's defaults, the From of '00000000' lets this test pass whenever at
            ' least one loss date is set. With a caller-given From F, a health loss before F and a
            ' pension loss on or after F still pass, because either date is enough.
            strSql.Append("   AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112) >= @dteShikakuBiFrom) OR ")
            strSql.Append("        (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) >= @dteShikakuBiFrom) ")
            ' Only branches 31 and 43 pass True. Those branches can admit a row through
            ' SoshitsuAge70 and SoshitsuFugaitoDate alone. Without this extra OR, such a row
            ' would be dropped here whenever both loss dates fall before @dteShikakuBiFrom.
            If isAge70Futekiyo Then
                strSql.Append(" OR (B.SoshitsuAge70 = 1 AND CONVERT(CHAR(8), B.SoshitsuFugaitoDate, 112) >= @dteShikakuBiFrom) ")
            End If
            ' Closes the group opened with the first date test, so the optional
            ' SoshitsuFugaitoDate alternative stays inside the OR.
            strSql.Append(") ")
        End If
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd) Then
            ' Same structure for To: either loss date on or before the bound is enough. Example: a
            ' health loss after To with a pension loss before it still passes.
            strSql.Append("   AND ((CONVERT(CHAR(8), B.KenpoSoshitsuYmd, 112) <= @dteShikakuBiTo) OR ")
            strSql.Append("       (CONVERT(CHAR(8), B.KounenSoshitsuYmd, 112) <= @dteShikakuBiTo) ")
            If isAge70Futekiyo Then
                ' Mirrors the From alternative, so a SoshitsuAge70 row whose non-applicability
                ' date lies inside the range passes both sides.
                strSql.Append(" OR (B.SoshitsuAge70 = 1 AND CONVERT(CHAR(8), B.SoshitsuFugaitoDate, 112) <= @dteShikakuBiTo) ")
            End If
            strSql.Append(") ")
        End If

        ' The returned text is appended as is inside the branch's parentheses, just before the
        ' closing one.
        Return strSql.ToString

    End Function

    ''' <summary>
    ''' 画面からのsortキーにあわせて適当なソート条件をつける
    ''' </summary>
    ''' <param name="sort"></param>
    Private Function addSortSql(ByVal sort As Boolean) As String
        ' Sorting is applied to the whole UNION result, so the column names must be ones every
        ' branch outputs. When sort is True, the office code is inserted right after
        ' ResultKind, so rows are grouped by office within each kind.
        If sort Then
            ' Resulting order with sort True: all '11' rows come first, ordered by office code,
            ' then numeric KenpoCode, then department and employee code. The '22' rows follow, and
            ' so on. JigyoshoCode sorts as text, and SQL Server puts NULL codes first in ascending
            ' order.
            Return "   ORDER BY ResultKind ASC" & _
                   ",JigyoshoCode ASC" & _
                   ",IntKenpoCode ASC, BukaCode ASC, ShainCode ASC "
        Else
            ' Without the office key, rows of one ResultKind are ordered by numeric KenpoCode
            ' first, so employees from different offices interleave. Department and employee code
            ' only break ties within one KenpoCode.
            Return "   ORDER BY ResultKind ASC,IntKenpoCode ASC, BukaCode ASC, ShainCode ASC "
        End If
    End Function

#End Region

End Class

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports System.Text

Partial Public Class NkyShahoShutokuOutputDac : Inherits DacBase

#Region " Method "

#Region " Select "
   ''' <summary>
   ''' 帳票印刷データの取得
   ''' </summary>
   ''' <param name="GyomuDate">適用日付</param>
   ''' <param name="JimushoID">事務所</param>
   ''' <param name="NaibuID">内部ID</param>
   ''' <param name="commonInfo">対象者情報</param>
   ''' <param name="dteTeishutsuBi">提出日</param>
   ''' <param name="dteShikakuBiFrom">資格日</param>
   ''' <param name="dteShikakuBiTo">資格日</param>
   ''' <param name="sort">ソートチェックボックス</param>
   ''' <param name="con">SqlConnectionオブジェクト</param>
   ''' <param name="trans">SqlTransactionオブジェクト</param>
   ''' <param name="DataVersion">データ連番</param>
   ''' <returns>取得結果のデータセット</returns>
   ''' <History>
   ''' <para>2011/09/20 INS 稼働10月対応のバックアップ</para>
   ''' <para>2011/09/26 UPD 健創法対応手直し</para>
   ''' </History>
   Public Function SelectInfo12(ByVal GyomuDate As String, _
         ByVal JimushoID As String, _
         ByVal NaibuID As Integer, _
         ByVal commonInfo As NkyCommonSelectCustomInfo, _
         ByVal dteTeishutsuBi As String, _
         ByVal dteShikakuBiFrom As String, _
         ByVal dteShikakuBiTo As String, _
         ByVal sort As Boolean, _
         Optional ByVal con As SqlConnection = Nothing, _
         Optional ByVal trans As SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0) As DataSet

      ' A blank From date, after TrimEnd, becomes DEFAULT_FROM_DATE. addWhereSql and the
      ' parameter check further down therefore receive that default instead of an empty value.
      If String.Empty.Equals(NStr(dteShikakuBiFrom).TrimEnd) Then
         ' The value put here is what the '>= @dteShikakuBiFrom' test later compares against the
         ' style-112 text of the start dates. DEFAULT_FROM_DATE therefore has to be an eight-digit
         ' yyyyMMdd string for that comparison to order like a date.
         dteShikakuBiFrom = DEFAULT_FROM_DATE
      End If

      ' A blank To date becomes DEFAULT_TO_DATE in the same way, so both ends of the date range
      ' always reach addWhereSql.
      If String.Empty.Equals(NStr(dteShikakuBiTo).TrimEnd) Then
         ' Once both dates are non-blank, addWhereSql takes its From group, which also adds the To
         ' bound. The date test in every branch then reads: KenpoShutokuYmdKA within From..To, or
         ' KounenShutokuYmdKA within From..To.
         dteShikakuBiTo = DEFAULT_TO_DATE
      End If

      ' パラメータコレクション
      Dim alParams As New DacBase.ParameterCollection

      ' The statement is a UNION of twelve SELECT branches over the same joins. Branches differ
      ' only in the ResultKind literal and the filters that follow addWhereSql. UNION pairs
      ' columns by position. Any column added, removed or reordered must change identically in
      ' all twelve branches, or the statement fails or the columns misalign. The INfoA and B
      ' subqueries are repeated in each branch.
      Dim sql As New StringBuilder
      ' SQL文の生成
      sql.Append("( SELECT ")
      ' Every branch selects the same 27 columns in this order: three B codes, twenty INfoA
      ' columns, ResultKind, IntKenpoCode and the two flags. The B codes are NULL whenever the
      ' LEFT JOIN found no office row.
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      ' addSortSql sorts by BukaCodeKA and ShainCodeKA after ResultKind and IntKenpoCode. These
      ' two output columns must therefore stay in the select list of the branches, since a UNION
      ' can only be sorted by its output columns.
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      ' BirthdayKA is the base of every age test, because the boundary string in the branch
      ' filters is built from it. A NULL here routes the row to the no-birthday branches '54',
      ' '55', '56' or '57'.
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      ' HihokenshaKbnKA comes from the KanyuRireki row with HokenShubetsu '4' (alias YuRirekiA),
      ' not from the '3' or '1' rows that feed KouseiHoKbn and KenkoHoKbn. No branch filter tests
      ' it.
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      ' KenpoCodeKA is returned as stored and again as the numeric IntKenpoCode further down. The
      ' sort uses the numeric form.
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      ' These two start dates come from the employee's M_NkyShainHoken row valid on @GyomuDate and
      ' drive the branch choice: differing, equal or both NULL. Each is also compared against the
      ' age boundary.
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      ' The two MikomiHoushu amounts are returned but tested by no filter. A NULL here only means
      ' that no M_NkyShainToukyuRireki row covers @GyomuDate.
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      ' JigyoshoCodeKA is the join key to B. When sort is True it is also the second ORDER BY key,
      ' after ResultKind.
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' ResultKind is a different literal in every branch, so each row records which filter set
      ' produced it. It also means UNION's duplicate removal never merges rows from different
      ' branches. It only collapses identical rows within one branch, such as those repeated by
      ' the joins.
      sql.Append("  '14'  ResultKind , ")
      ' IntKenpoCode is a numeric form of KenpoCodeKA, so codes compare as numbers: '9' comes
      ' before '10' instead of after it. NULL, and any value not of digits alone, becomes 0.
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      ' Both flags are returned in every branch. The branch filters test these same INfoA
      ' aliases.
      sql.Append("     INfoA.KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("FROM ")
      ' INfoA flattens each employee with the records valid on @GyomuDate. Every join is keyed
      ' on JimushoID, NaibuID and KanriID plus a StartYmd/EndYmd window. If a joined table has
      ' more than one row valid for the same key on that date, the employee's rows multiply.
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      ' JimushoIDKA and NaibuIDKA feed both the ON condition to B and the WHERE equalities with
      ' @JimushoID and @NaibuID that addWhereSql writes.
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      ' KanriIDKA is the column that person mode compares with each @KanriIDListN parameter.
      sql.Append("        A.KanriID KanriIDKA, ")
      ' The subquery does not filter A by date. StartYmdKA and EndYmdKA are passed out so that
      ' addWhereSql's '@GyomuDate BETWEEN INfoA.StartYmdKA AND INfoA.EndYmdKA' applies
      ' M_NkyShainInfo's own validity window. Without that line, every dated row of an employee
      ' would come through, each joined to the same HokenA and history rows.
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      ' RirekiA, NinzuA and YuRirekiA come from LEFT JOINs. These columns are NULL when no
      ' record is valid on @GyomuDate, and the row is still kept.
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      ' These five columns come from the INNER JOIN, so unlike the LEFT JOIN columns they always
      ' belong to a real M_NkyShainHoken row. The two start dates inside that row can still be
      ' NULL.
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      ' This is an INNER JOIN. An employee with no M_NkyShainHoken row valid on @GyomuDate
      ' appears in no branch at all. The other tables are LEFT JOINed, so their columns are
      ' NULL when no row is valid, and the employee is kept.
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      ' Every employee-level join in INfoA uses the key JimushoID, NaibuID and KanriID. Changing
      ' the key in one join but not the others would pair records of different employees.
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      ' @GyomuDate arrives as the string argument GyomuDate. SQL Server converts it to the
      ' column type for every BETWEEN, so it has to be in a form SQL Server can parse as a
      ' date.
      sql.Append("           AND @GyomuDate ")
      ' BETWEEN includes both ends, so a record starting or ending exactly on @GyomuDate counts
      ' as valid.
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      ' Like every join here, RirekiA narrows to the row valid on @GyomuDate. A history row that
      ' ended the day before is not used even when no newer row exists, and the amounts are then
      ' NULL.
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      ' @GyomuDate is written into the ON clause of each LEFT JOIN, never into WHERE. That
      ' placement keeps these joins from dropping employees who have no covering row.
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      ' NinzuA supplies FuyosuKA, which is NULL when no M_NkyShainFuyoNinzu row covers @GyomuDate.
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      ' The same M_NkyShainKanyuRireki table is joined three times. Each alias is pinned to one
      ' HokenShubetsu value: '4' here, '3' for KouseiHo and '1' for KenkoHo below. So each
      ' alias sees only rows of its own kind.
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      ' The HokenShubetsu test sits in the ON clause on purpose. Moving it to WHERE would turn
      ' this LEFT JOIN into an inner one in effect and drop employees who have no such row.
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      ' KouseiHo supplies KouseiHoKbn. With no matching row the column is NULL, and the branch
      ' filters map that to 0 through ISNULL.
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      ' This append adds only spaces between the two LEFT JOINs and has no effect on the
      ' statement.
      sql.Append("      ")
      ' KenkoHo supplies KenkoHoKbn in the same way, with NULL when no row is valid on
      ' @GyomuDate.
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      ' With this LEFT JOIN, an employee with no matching B row still comes out, with the three
      ' code columns NULL. The exception is when the text from addWhereSql filters on B.
      sql.Append(" LEFT JOIN ")
      ' Subquery B picks three code columns per YoSho row. The KenpoKbn of the M_NkyHoken row
      ' with JigyoshoID 0 decides the source. '0' takes the YoSho's own M_NkyHoken row (alias
      ' Hoken); any other value takes the JigyoshoID 0 row. When no JigyoshoID 0 row is valid
      ' on @GyomuDate, KenpoKbn is NULL and the ELSE side is used. All three codes then come
      ' back NULL, even if Hoken has a row.
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      ' These are YoSho's own dates. The Hoken and HokenKaisha windows are already applied inside
      ' this subquery, so the outer ON text only has to test YoSho's.
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      ' YoSho is read without a date filter inside the subquery. An office with several dated rows
      ' yields one B row per row, and the outer ON keeps only the one covering @GyomuDate.
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      ' This is the YoSho row's own M_NkyHoken row valid on @GyomuDate. Its codes are used only
      ' when the JigyoshoID 0 row has KenpoKbn '0'.
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      ' Matching on JigyoshoID ties Hoken to the office row itself. HokenKaisha below ignores the
      ' office and always takes JigyoshoID 0.
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      ' Hoken's window is tested in the ON clause. With no covering row, Hoken's columns are NULL,
      ' and when KenpoKbn is '0' the three codes then come back NULL.
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      ' If more than one JigyoshoID 0 row of M_NkyHoken covers @GyomuDate, every YoSho row is
      ' repeated once per such row. UNION then removes only repeats whose selected values are
      ' identical.
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      ' This joins the M_NkyHoken row with JigyoshoID 0 for the same JimushoID and NaibuID,
      ' whichever YoSho row is being read. Its KenpoKbn drives the CASE columns above.
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      ' The HokenKaisha lookup runs once per YoSho row, so the same JigyoshoID 0 row is attached
      ' to every office of that JimushoID and NaibuID.
      sql.Append("          AND @GyomuDate ")
      ' The text from addWhereSql follows the B alias directly. It therefore has to supply the
      ' ON condition of this LEFT JOIN and leave the statement open for the AND lines below to
      ' continue it. It is rebuilt with the same four arguments in all twelve branches, so
      ' every branch shares one set of range, person and date filters.
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      ' The boundary is the day before the 70th birthday. Style 112 writes it as yyyymmdd text,
      ' so the string comparison orders like the date and ignores any time part. Example:
      ' birthday 1950-05-10 gives 2020-05-10 minus one day, '20200509'. A KounenShutokuYmdKA of
      ' 2020-05-08 stays in this branch, while 2020-05-09 goes to the '<=' branch '34'. A NULL
      ' birthday makes the test UNKNOWN and drops the row here.
      sql.Append("   AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) > ")
      ' The differing-date test above already requires KounenShutokuYmdKA to be present, so only a
      ' NULL birthday can make this comparison UNKNOWN.
      sql.Append("       CONVERT(CHAR(8),INfoA.KounenShutokuYmdKA, 112) ) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 )  ") ' 2011/09/26 UPD 健創法対応手直し
      ' UNION here is not UNION ALL, so the combined result is de-duplicated across all
      ' branches. Branch '34' is the same as branch '14', except that KounenShutokuYmdKA is on
      ' or after the day before the 70th birthday.
      sql.Append(" ) UNION ( ")
      ' Each branch is wrapped in parentheses, as in '( SELECT ... ) UNION ( SELECT ... )'. The
      ' ORDER BY sits after the last closing parenthesis, so it applies to the whole union rather
      ' than to one branch.
      sql.Append("SELECT ")
      ' No branch-specific filter tests the three B codes. An employee whose office lookup fails
      ' still lands in whichever branch its dates and flags select, with NULL codes.
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      ' ResultKind values sort as text. In ascending order the twelve branches come out as '14',
      ' '25', '26', '34', '45', '46', '54', '55', '56', '57', '67', '77', which is not the order
      ' in which they are written here.
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '34'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      ' KouseiHoKbn and KenkoHoKbn are returned without ISNULL. The caller therefore sees NULL
      ' where no KanyuRireki row matched, even though the filters treated that NULL as 0.
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      ' The aliases inside INfoA (A, HokenA, RirekiA and so on) are local to this derived table,
      ' so reusing them in every branch causes no clash.
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      ' A second '4' KanyuRireki row valid on @GyomuDate would duplicate the employee with
      ' different HihokenshaKbnKA values, and UNION would not merge those rows.
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("        ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("        KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      ' An employee whose only M_NkyShainHoken rows lie outside @GyomuDate is dropped here, in
      ' every branch. Changing @GyomuDate can therefore make an employee appear or disappear
      ' entirely.
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      ' B is LEFT JOINed, and the WHERE text from addWhereSql tests only INfoA columns and
      ' parameters. A missing office row therefore never removes an employee; it only blanks the
      ' three codes.
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      ' The subquery reads YoSho rows of every JimushoID and NaibuID. They are narrowed only
      ' through the ON text, which ties B to INfoA.JimushoIDKA, and that in turn is bound to
      ' @JimushoID in WHERE.
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      ' JigyoshoID is compared with the number 0 here, while the KanyuRireki HokenShubetsu tests
      ' use text literals.
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      ' This is the complement of the '>' test in branch '14'. When both the birthday and
      ' KounenShutokuYmdKA are present, each row lands in exactly one of the two branches.
      ' DATEADD(year, 70, ...) on 29 February gives 28 February in a non-leap year. So a
      ' 1952-02-29 birthday gives the boundary '20220227'.
      sql.Append("   AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) <= ")
      ' There is no upper limit on the start date in this branch. A KounenShutokuYmdKA years after
      ' the boundary, such as '20300101' against '20200509', also lands here.
      sql.Append("       CONVERT(CHAR(8),INfoA.KounenShutokuYmdKA, 112) ) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 )  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '54' keeps differing start dates and KouseiHoKbn = 1, with no birthday on file.
      ' A NULL birthday fails both age comparisons, so BirthdayKA IS NULL takes the place of
      ' the age test.
      sql.Append(" ) UNION (")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      ' ResultKind is the first sort key, so rows from this branch stay together, after all '46'
      ' rows and before the '55' rows, whatever their office or health insurance code.
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '54'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      ' The birthday is read from the M_NkyShainInfo row whose StartYmd/EndYmd window addWhereSql
      ' checks, so the value used is the one on the record valid on @GyomuDate.
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      ' Because of this INNER JOIN, every row that reaches the date filters carries an
      ' M_NkyShainHoken row, even when that row's date columns are NULL.
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' In this NOT(...) test a NULL start date makes the equality UNKNOWN. NOT of UNKNOWN
      ' stays UNKNOWN, so the row drops out. The test therefore passes only when both
      ' KounenShutokuYmdKA and KenpoShutokuYmdKA are present and differ. Rows with both dates
      ' NULL are left to the branches that ask for IS NULL. A row with exactly one date set
      ' passes neither this test nor the equal-date test further down.
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      '2018/03/30 UPD START
      sql.Append("   AND (INfoA.BirthdayKA IS NULL) ")
      '2018/03/30 UPD END
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 )  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '25' is the KenpoShutokuYmdKA / KenkoHoKbn counterpart of branch '14'. The dates
      ' still have to differ, but the age test uses KenpoShutokuYmdKA. Nothing here excludes
      ' rows that already matched a KouseiHoKbn branch. An employee with both flags at 1 and
      ' differing dates therefore appears twice: once from '14', '34' or '54' and once from
      ' '25', '45' or '55', with different ResultKind.
      sql.Append(" ) UNION ( ")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '25'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      ' Branches '25', '45' and '55' depend on KenpoShutokuYmdKA from this row in the same way
      ' that '14', '34' and '54' depend on KounenShutokuYmdKA.
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      ' Branch '25' requires this KenkoHo flag to be 1. KouseiHoKbn may be anything, including
      ' NULL.
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      ' In branch '25' the boundary is compared with KenpoShutokuYmdKA. Example: a birthday of
      ' 1960-03-01 gives the boundary '20300228'. A KenpoShutokuYmdKA of 2015-04-01 ('20150401')
      ' is below it, so the row lands here, while its KounenShutokuYmdKA may separately place it
      ' in '14' or '34'.
      sql.Append("   AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) > ")
      ' As in branch '14', a NULL KenpoShutokuYmdKA never reaches this test, because the
      ' differing-date test above has already dropped it.
      sql.Append("       CONVERT(CHAR(8),INfoA.KenpoShutokuYmdKA, 112) ) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '45': KenpoShutokuYmdKA is on or after the day before the 70th birthday, and
      ' KenkoHoKbn is 1.
      sql.Append(") UNION (")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '45'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      ' Branch '45' tests only this KenkoHo flag. An employee with the health flag at 1 and no
      ' KouseiHo row can therefore appear in '45' alone.
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      ' This is the complement of the '>' test in branch '25'. For a present birthday and
      ' KenpoShutokuYmdKA, each row lands in exactly one of the two.
      sql.Append("   AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) <= ")
      sql.Append("       CONVERT(CHAR(8),INfoA.KenpoShutokuYmdKA, 112) ) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '55' is the KenkoHoKbn counterpart of branch '54': differing dates and no
      ' birthday on file.
      sql.Append(" ) UNION ( ")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '55'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      ' For branch '55' only this KenkoHo flag matters. With no KenkoHo row valid on @GyomuDate,
      ' ISNULL turns the NULL into 0 and the row is excluded.
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' This is the same differing-date test, so both-NULL rows are excluded here even with no
      ' birthday. They are picked up by branch '57', and only when both flags are 1.
      sql.Append("   AND ( NOT((CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) ) OR (INfoA.KounenShutokuYmdKA IS NULL AND INfoA.KenpoShutokuYmdKA IS NULL))) ")
      '2018/03/30 UPD START
      sql.Append("   AND (INfoA.BirthdayKA IS NULL)  ")
      '2018/03/30 UPD END
      sql.Append("     AND (ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '26': both start dates are equal, both flags are 1, and the start date falls
      ' before the day before the 70th birthday.
      sql.Append(") UNION ( ")
      ' The equal-date branches test both flags together. An employee with equal dates therefore
      ' gets at most one row from '26', '46' and '56' combined, not one row per flag as with
      ' differing dates.
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '26'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' Equality after style 112 compares calendar days only. For example, 2021-04-01 09:30 and
      ' 2021-04-01 00:00 both become '20210401'. A NULL on either side makes the test UNKNOWN,
      ' so the equal-date branches '26', '46' and '56' need both dates present.
      sql.Append("      AND (CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112)) ")
      ' With equal dates, KenpoShutokuYmdKA stands for both start dates. The boundary is the
      ' same day-before-70th-birthday value used in the earlier branches.
      sql.Append("     AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) > ")
      ' Example: a birthday of 1970-12-31 with both start dates 2000-04-01 gives the boundary
      ' '20401230', which is greater than '20000401', so the row is '26'.
      sql.Append("       CONVERT(CHAR(8),INfoA.KenpoShutokuYmdKA, 112)) ")
      ' Both flags must equal 1 in the equal-date branches. ISNULL turns a missing KanyuRireki
      ' row into 0, so a missing row excludes the employee the same way any value other than 1
      ' does. An employee with equal dates and only one flag at 1 matches no branch, because
      ' the single-flag branches require differing dates.
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '46': the same as '26', but with the start date on or after the boundary.
      sql.Append(") UNION ( ")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '46'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' The equal-date test again. From this point, '46' differs from '26' only in the direction
      ' of the age comparison.
      sql.Append("      AND (CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112)) ")
      ' This is the complement of the '>' test in branch '26' for a present birthday.
      sql.Append("   AND (CONVERT(CHAR(8),DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)),112) <= ")
      ' Example: a birthday of 1950-01-15 with both start dates 2020-01-14 gives the boundary
      ' '20200114' <= '20200114', so the row is '46'.
      sql.Append("       CONVERT(CHAR(8),INfoA.KenpoShutokuYmdKA, 112)) ")
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '56': equal start dates with no birthday on file. The equality test already
      ' requires both dates to be present.
      sql.Append(" ) UNION ( ")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '56'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' With equal dates and no birthday there is no age test. This is the only equal-date branch
      ' that does not use BirthdayKA's value.
      sql.Append("      AND (CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) = CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112)) ")
      ' For an employee with equal dates and both flags at 1, '26', '46' and '56' are split by
      ' this test and the age comparison alone. Each such employee therefore lands in exactly one
      ' of the three.
      sql.Append("     AND (INfoA.BirthdayKA IS NULL) ")
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '67': both start dates are NULL and both flags are 1. The age is measured
      ' against today, not against a start date.
      sql.Append(") UNION ( ")
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '67'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' Both start dates are NULL here, so there is no start date to age-test. The check that
      ' follows compares against GETDATE(), the database server's current day, not @GyomuDate.
      ' The same data can therefore move from branch '67' to branch '77' purely because of the
      ' day the report is run.
      sql.Append("  AND (((INfoA.KounenShutokuYmdKA IS NULL) AND (INfoA.KenpoShutokuYmdKA IS NULL)) ) ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("  AND (CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)), 112) > CONVERT(CHAR(8), GETDATE(), 112)) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '77': the same as '67', except that the day before the 70th birthday is on or
      ' before today.
      sql.Append(") UNION ( ")
      ' Example for the '67'/'77' split: a birthday of 1955-06-30 gives the boundary '20250629'.
      ' Run on 2025-06-28, the row is '67'; run on 2025-06-29 or later, it is '77'. GETDATE() is
      ' read on the database server, so that server's clock decides the day.
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '77'  ResultKind , ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' This is the both-NULL branch with '<=' against today. For a present birthday it is the
      ' complement of the '>' test in branch '67', so each such row lands in one of the two.
      sql.Append("  AND (((INfoA.KounenShutokuYmdKA IS NULL) AND (INfoA.KenpoShutokuYmdKA IS NULL)) ) ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("  AND (CONVERT(CHAR(8), DATEADD(day, -1, DATEADD(year, 70, INfoA.BirthdayKA)), 112) <= CONVERT(CHAR(8), GETDATE(), 112)) ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' Branch '57': both start dates are NULL, there is no birthday, and both flags are 1. It
      ' has no age test. Its conditions come in a different order from the other branches,
      ' which does not change the result.
      sql.Append(") UNION ( ")
      ' When BirthdayKA is NULL, the '67' and '77' age tests are both UNKNOWN. Without this
      ' branch, an employee with both dates NULL and no birthday would match nothing.
      sql.Append("SELECT ")
      sql.Append("  B.KenpoSeiriCode1KB, ")
      sql.Append("  B.KenpoSeiriCode2KB, ")
      sql.Append("  B.KenpoJimushoCodeKB, ")
      sql.Append("  INfoA.BukaCodeKA, ")
      sql.Append("  INfoA.ShainCodeKA, ")
      sql.Append("  INfoA.ShainNameFuriganaKA, ")
      sql.Append("  INfoA.ShainNameKA, ")
      sql.Append("  INfoA.BirthdayKA, ")
      sql.Append("  INfoA.SeibetsuKA, ")
      sql.Append("  INfoA.KounaiinKbnKA, ")
      sql.Append("  INfoA.HihokenshaKbnKA, ")
      sql.Append("  INfoA.KenpoCodeKA, ")
      sql.Append("  INfoA.KounenCode1KA, ")
      sql.Append("  INfoA.KounenCode2KA, ")
      sql.Append("  INfoA.ZipCodeKA, ")
      sql.Append("  INfoA.Address1KA, ")
      sql.Append("  INfoA.Address2KA, ")
      sql.Append("  INfoA.KenpoShutokuYmdKA, ")
      sql.Append("  INfoA.KounenShutokuYmdKA, ")
      sql.Append("  INfoA.MikomiHoushuTsukaKA, ")
      sql.Append("  INfoA.MikomiHoushuGenbutsuKA, ")
      sql.Append("  INfoA.FuyosuKA, ")
      sql.Append("  INfoA.JigyoshoCodeKA, ")
      ' 2011/09/26 UPD 健創法対応手直し START
      sql.Append("  '57'  ResultKind, ")
      ' 2011/09/26 UPD 健創法対応手直し END
      sql.Append("  case when IsNumeric(INfoA.KenpoCodeKA) = 1 and LTRIM(RTRIM(INfoA.KenpoCodeKA)) not like '%[^0-9]%' then cast(INfoA.KenpoCodeKA as int) else 0 end IntKenpoCode ")
      sql.Append("     ,INfoA.KouseiHoKbn, ")
      sql.Append("     INfoA.KenkoHoKbn ")
      sql.Append("FROM ")
      sql.Append("    (SELECT A.ShainNameFurigana ShainNameFuriganaKA, ")
      sql.Append("        A.ShainName ShainNameKA, ")
      sql.Append("        A.Birthday BirthdayKA, ")
      sql.Append("        A.Seibetsu SeibetsuKA, ")
      sql.Append("        A.KounaiinKbn KounaiinKbnKA, ")
      sql.Append("        A.ZipCode ZipCodeKA, ")
      sql.Append("        A.Address1 Address1KA, ")
      sql.Append("        A.Address2 Address2KA, ")
      sql.Append("        A.JigyoshoCode JigyoshoCodeKA, ")
      sql.Append("        A.JimushoID JimushoIDKA, ")
      sql.Append("        A.NaibuID NaibuIDKA, ")
      sql.Append("        A.ShainCode ShainCodeKA, ")
      sql.Append("        A.BukaCode BukaCodeKA, ")
      sql.Append("        A.KanriID KanriIDKA, ")
      sql.Append("        A.StartYmd StartYmdKA, ")
      sql.Append("        A.EndYmd EndYmdKA, ")
      sql.Append("        RirekiA.MikomiHoushuTsuka MikomiHoushuTsukaKA, ")
      sql.Append("        RirekiA.MikomiHoushuGenbutsu MikomiHoushuGenbutsuKA, ")
      sql.Append("        NinzuA.Fuyosu FuyosuKA, ")
      sql.Append("        YuRirekiA.HihokenshaKbn HihokenshaKbnKA, ")
      sql.Append("        HokenA.KenpoCode KenpoCodeKA, ")
      sql.Append("        HokenA.KounenCode1 KounenCode1KA, ")
      sql.Append("        HokenA.KounenCode2 KounenCode2KA, ")
      sql.Append("        HokenA.KenpoShutokuYmd KenpoShutokuYmdKA, ")
      sql.Append("        HokenA.KounenShutokuYmd KounenShutokuYmdKA ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     ,KouseiHo.HihokenshaKbn KouseiHoKbn, ")
      sql.Append("     KenkoHo.HihokenshaKbn KenkoHoKbn ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     FROM     M_NkyShainInfo	A ")
      sql.Append("     INNER JOIN M_NkyShainHoken HokenA ON ")
      sql.Append("           HokenA.JimushoID = A.JimushoID ")
      sql.Append("           AND HokenA.NaibuID = A.NaibuID ")
      sql.Append("           AND HokenA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN HokenA.StartYmd AND HokenA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainToukyuRireki RirekiA ON ")
      sql.Append("           RirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND RirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND RirekiA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN RirekiA.StartYmd AND RirekiA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainFuyoNinzu NinzuA ON ")
      sql.Append("           NinzuA.JimushoID = A.JimushoID ")
      sql.Append("           AND NinzuA.NaibuID = A.NaibuID ")
      sql.Append("           AND NinzuA.KanriID = A.KanriID ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN NinzuA.StartYmd AND NinzuA.EndYmd ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki YuRirekiA ON ")
      sql.Append("           YuRirekiA.JimushoID = A.JimushoID ")
      sql.Append("           AND YuRirekiA.NaibuID = A.NaibuID ")
      sql.Append("           AND YuRirekiA.KanriID = A.KanriID ")
      sql.Append("           AND YuRirekiA.HokenShubetsu='4' ")
      sql.Append("           AND @GyomuDate ")
      sql.Append(" BETWEEN YuRirekiA.StartYmd AND YuRirekiA.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KouseiHo ON             ")
      sql.Append("     KouseiHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KouseiHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KouseiHo.KanriID = A.KanriID             ")
      sql.Append("     AND KouseiHo.HokenShubetsu='3'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KouseiHo.StartYmd AND KouseiHo.EndYmd ")
      sql.Append("      ")
      sql.Append("     LEFT JOIN  M_NkyShainKanyuRireki KenkoHo ON             ")
      sql.Append("     KenkoHo.JimushoID = A.JimushoID             ")
      sql.Append("     AND KenkoHo.NaibuID = A.NaibuID             ")
      sql.Append("     AND KenkoHo.KanriID = A.KanriID             ")
      sql.Append("     AND KenkoHo.HokenShubetsu='1'             ")
      sql.Append("     AND @GyomuDate ")
      sql.Append(" BETWEEN KenkoHo.StartYmd AND KenkoHo.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     ) INfoA ")
      sql.Append(" LEFT JOIN ")
      sql.Append("(SELECT ")
      ' 2018/03/30 UPD START
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode1 ELSE HokenKaisha.KenpoSeiriCode1 END KenpoSeiriCode1KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoSeiriCode2 ELSE HokenKaisha.KenpoSeiriCode2 END KenpoSeiriCode2KB, ")
      sql.Append("          CASE HokenKaisha.KenpoKbn WHEN '0' THEN Hoken.KenpoJimushoCode ELSE HokenKaisha.KenpoJimushoCode END KenpoJimushoCodeKB, ")
      ' 2018/03/30 UPD END
      sql.Append("          YoSho.JimushoID JimushoIDKB, ")
      sql.Append("          YoSho.NaibuID NaibuIDKB, ")
      sql.Append("          YoSho.JigyoshoID JigyoshoIDKB, ")
      sql.Append("          YoSho.JigyoshoCode JigyoshoCodeKB, ")
      sql.Append("          YoSho.StartYmd StartYmdKB, ")
      sql.Append("          YoSho.EndYmd EndYmdKB ")
      sql.Append("     FROM M_NkyJigyosho YoSho ")
      ' 2018/03/30 UPD START
      ' 2011/09/20 INS 稼働10月対応START
      sql.Append("     LEFT JOIN M_NkyHoken Hoken on ")
      sql.Append("          Hoken.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND Hoken.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND Hoken.JigyoshoID = YoSho.JigyoshoID ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN Hoken.StartYmd AND Hoken.EndYmd ")
      ' 2011/09/20 INS 稼働10月対応END
      sql.Append("     LEFT JOIN M_NkyHoken HokenKaisha on ")
      sql.Append("          HokenKaisha.JimushoID = YoSho.JimushoID ")
      sql.Append("          AND HokenKaisha.NaibuID = YoSho.NaibuID ")
      sql.Append("          AND HokenKaisha.JigyoshoID = 0 ")
      sql.Append("          AND @GyomuDate ")
      sql.Append(" BETWEEN HokenKaisha.StartYmd AND HokenKaisha.EndYmd) as B ")
      ' 2018/03/30 UPD END
      sql.Append(addWhereSql(commonInfo, dteTeishutsuBi, dteShikakuBiFrom, dteShikakuBiTo))
      ' As in the other both-NULL branches, both flags must be 1. An employee with both start
      ' dates NULL and only one flag at 1 matches no branch, since the single-flag branches need
      ' differing dates.
      sql.Append("     AND (ISNULL(INfoA.KouseiHoKbn,0) = 1 AND ISNULL(INfoA.KenkoHoKbn,0) = 1)  ") ' 2011/09/26 UPD 健創法対応手直し
      ' This line and the next keep '57' apart from '67' and '77' only through BirthdayKA. Those
      ' two branches need a birthday for their comparison to be true.
      sql.Append("  AND (((INfoA.KounenShutokuYmdKA IS NULL) AND (INfoA.KenpoShutokuYmdKA IS NULL)) ) ")
      sql.Append("     AND (INfoA.BirthdayKA IS NULL)  ")
      ' This closes the last branch. The ORDER BY text from addSortSql comes after it, so it
      ' sorts the combined result of all twelve branches. For a UNION, SQL Server requires each
      ' ORDER BY item to appear in the select list, so it must name columns as aliased in the
      ' first branch.
      sql.Append(")")
      ' ソートSQLの生成
      sql.Append(addSortSql(sort))
      ' Every @name in the final text must be among the parameters added below, or SQL Server
      ' rejects the statement as using an undeclared variable. This includes any names the
      ' addWhereSql and addSortSql text introduces.
      Dim strSql As String = sql.ToString

      '条件を設定
      alParams.Add("@GyomuDate", GyomuDate)
      ' The fixed text built above never references @JimushoID or @NaibuID. Any use of them
      ' comes from the addWhereSql or addSortSql text.
      alParams.Add("@JimushoID", JimushoID)
      ' addWhereSql writes INfoA.JimushoIDKA = @JimushoID and INfoA.NaibuIDKA = @NaibuID into
      ' every branch. B inherits the same office and internal ID through INfoA.
      alParams.Add("@NaibuID", NaibuID)

      ' In range mode each bound is sent only when it is non-blank after TrimEnd. addWhereSql
      ' has to emit a condition for a bound under the same test. Otherwise the statement
      ' references a parameter that was never added, and SQL Server rejects the undeclared
      ' variable. The trimmed value is what gets sent, so trailing spaces never reach the
      ' comparison.
      If BY_RANGE.Equals(NStr(commonInfo.Kobetsu).TrimEnd) Then
         ' Kobetsu is trimmed at the end here and in addWhereSql, so a value with trailing spaces
         ' still selects range mode in both places. The two tests must stay the same, or
         ' conditions and parameters would stop matching.
         If Not String.Empty.Equals(NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
            ' The bound is sent as text, so the range follows character order, not numeric order.
            ' For example, '2' lies after '10'.
            alParams.Add("@JigyoshoCodeFrom", NStr(commonInfo.JigyoshoFrom).TrimEnd)
         End If

         ' A To bound without a From bound gives an upper-only range. For example, JigyoshoTo
         ' '0500' on its own matches every code up to '0500'.
         If Not String.Empty.Equals(NStr(commonInfo.JigyoshoTo).TrimEnd) Then
            alParams.Add("@JigyoshoCodeTo", NStr(commonInfo.JigyoshoTo).TrimEnd)
         End If

         ' BukaCode bounds follow the same rule. A From greater than the To gives no rows rather
         ' than an error.
         If Not String.Empty.Equals(NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
            alParams.Add("@BukaCodeFrom", NStr(commonInfo.BukaCodeFrom).TrimEnd)
         End If

         If Not String.Empty.Equals(NStr(commonInfo.BukaCodeTo).TrimEnd) Then
            alParams.Add("@BukaCodeTo", NStr(commonInfo.BukaCodeTo).TrimEnd)
         End If

         ' The bounds are added under the names @ShainCodeFrom and @ShainCodeTo, which differ from
         ' the property names ShainFrom and ShainTo. addWhereSql writes the same @ShainCode names.
         If Not String.Empty.Equals(NStr(commonInfo.ShainFrom).TrimEnd) Then
            alParams.Add("@ShainCodeFrom", NStr(commonInfo.ShainFrom).TrimEnd)
         End If
         ' ShainTo alone gives an upper-only employee-code range, compared as text in the same way
         ' as the office codes.
         If Not String.Empty.Equals(NStr(commonInfo.ShainTo).TrimEnd) Then
            alParams.Add("@ShainCodeTo", NStr(commonInfo.ShainTo).TrimEnd)
         End If
      ElseIf BY_PERSON.Equals(NStr(commonInfo.Kobetsu).TrimEnd) Then
         ' In person mode the parameters are named @KanriIDList0, @KanriIDList1, and so on up
         ' to SelectList.Length - 1. The list that addWhereSql builds has to use the same names
         ' and count. An empty SelectList adds none, and a SelectList of Nothing throws on
         ' .Length.
         For i As Integer = 0 To commonInfo.SelectList.Length - 1
            ' NStr(i) turns the index into text for the parameter name. The list value is
            ' passed as it is, without trimming.
            alParams.Add("@KanriIDList" & NStr(i), commonInfo.SelectList(i))
         Next
      End If
      ' The blank dates were already replaced at the top. These checks skip a parameter only
      ' when the matching default is itself blank. addWhereSql must use the names exactly as
      ' added here, including the spelling @dteShikakuBiTO.
      If Not String.Empty.Equals(NStr(dteShikakuBiFrom).TrimEnd) Then
         ' The value is sent as given, without trimming, unlike the range bounds. It must be an
         ' eight-digit yyyyMMdd string to order correctly against the style-112 text.
         ' '2024/04/01', for example, sorts below '20240101', because '/' comes before every
         ' digit.
         alParams.Add("@dteShikakuBiFrom", dteShikakuBiFrom)
      End If
      If Not String.Empty.Equals(NStr(dteShikakuBiTo).TrimEnd) Then
         ' The blank To date was already replaced by DEFAULT_TO_DATE, so this parameter is added
         ' whenever that default is non-blank. This matches addWhereSql, which then always writes
         ' the upper-bound tests.
         alParams.Add("@dteShikakuBiTO", dteShikakuBiTo)
      End If

      'SQLを実行する
      If con Is Nothing Then
         ' With no connection given, ExecSelect is called without one. The other call passes
         ' the caller's connection and transaction to the overload that takes them. Both pass
         ' the same callback and DataVersion.
         Return ExecSelect(strSql, alParams, _
                 AddressOf Me.GetNkyShahoShutokuOutput12, DataVersion)
      Else
         ' trans is optional and independent of con, so it may be Nothing here. The call passes it
         ' unchanged, together with the same callback and DataVersion as the other call.
         Return ExecSelect(con, trans, strSql, alParams, _
                 AddressOf Me.GetNkyShahoShutokuOutput12, DataVersion)
      End If

   End Function


#End Region

#End Region
End Class

' Builds and runs the SQL Server statements behind payroll slip entry. These statements choose the
' employees shown for a month, load one employee's master data and previous-month carry-overs,
' list the items of each slip category, and delete, lock or reset flags on slip rows. Each method
' builds its SQL in a StringBuilder and binds caller values through a ParameterCollection. It then
' calls the DacBase overload that takes a connection and transaction when one is supplied, and the
' connectionless overload otherwise. DataSet reads pass ExecSelect a delegate that builds the
' result DataSet: GeShainTableInfo for the employee list and GeDBTableInfo, with its one T_Data
' table, everywhere else. The two previous-month reads turn January into December under the
' previous year's internal ID, and the SHORIKBN constants pick month ranges in GetMeisaiCount and
' UpdateMeisaiLockFlg, with two pairs of them sharing a value.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NKY 給与明細登録のDacクラス
''' </summary>
''' <remarks>
''' Historyは以下のように記述する
''' <history>
''' </history>
''' </remarks>
<Framework.Library.Attribute.ClassVersionAttribute("10.2.0")> _
Public Class NkyKyuyoMeisaiInputDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' 処理区分 前月
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_ZENGETSU As Integer = 0

    ''' <summary>
    ''' 処理区分 二ヶ月前
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_NIKAGETSU As Integer = 1

    ''' <summary>
    ''' 処理区分 当月
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_CURGETSU As Integer = 2

    ''' <summary>
    ''' 処理区分 翌月以降
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_YOKUGETSUIKO As Integer = 3

    ''' <summary>
    ''' 処理区分 過去月
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_KAKOGETSU As Integer = 1

    ''' <summary>
    ''' 処理区分 解除
    ''' </summary>
    ''' <remarks></remarks>
    Public Const SHORIKBN_KAIJYO As Integer = 2

    ''' <summary>
    ''' 社員情報テーブルから給与明細登録に必要な情報を取得するSQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="gyomuYmd"></param>
    ''' <param name="shikyubi">社員給与支給日</param>
    ''' <param name="selectedTsuki">選択対象月</param>
    ''' <param name="jigyoStartYmd">事業開始日</param>
    ''' <param name="shainHyojiJunKbn">社員表示順区分</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function GetShainList(ByVal jimushoID As String, ByVal naibuID As Integer, _
                ByVal gyomuYmd As String, ByVal shikyubi As String, _
                ByVal selectedTsuki As Integer, ByVal jigyoStartYmd As String, _
                ByVal shainHyojiJunKbn As String, _
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                Optional ByVal dataVersion As Integer = 0) As DataSet
        ' Caller values reach this query only as named parameters. The one argument that changes
        ' the SQL text, shainHyojiJunKbn, is only compared against fixed codes to pick an ORDER BY
        ' string and is never appended itself.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        'SQL文作成
        sql.Append("SELECT A.* ")
        ' SELECT A.* returns just the employee master columns valid on @GyomuYmd. D, E and F are
        ' LEFT JOINed purely for the filter and sort, so a missing pay-date row, slip or
        ' basic-info row does not by itself drop the employee.
        sql.Append("  FROM M_NkyShainInfo AS A")     'A.社員情報マスタ
        ' D is narrowed to the first payment (Kai 1) of the selected month among pay-date rows
        ' valid on @GyomuYmd, so at most one version per employee is meant to match.
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ") 'D.社員給与支給日マスタ
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuYmd BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki = @Tsuki ")
        sql.Append("        AND D.Kai = 1 ")
        ' E is the slip header for the selected month and first payment. Its MeisaiMakingKbn = 1
        ' at the end of the retirement filter keeps an employee listed once such a slip exists,
        ' however far the month lies past retirement.
        sql.Append("  LEFT JOIN T_NkyKyuyoMeisai AS E ") '給与明細データ
        sql.Append("	ON A.JimushoID = E.JimushoID ")
        sql.Append("        AND A.NaibuID = E.NaibuID ")
        sql.Append("        AND A.KanriID = E.KanriID ")
        sql.Append("        AND E.Tsuki =  @Tsuki ")
        sql.Append("        AND E.Kai = 1 ")
        ' F supplies the office's KyuyoShiharaiKbn and KyuyoShimebi from the basic-info row valid
        ' on @GyomuYmd. With no such row both are NULL, and the retirement branches that test them
        ' cannot match.
        sql.Append("  LEFT JOIN M_NkyBasicInfo AS F")
        sql.Append("	ON A.JimushoID = F.JimushoID ")
        sql.Append("        AND A.NaibuID = F.NaibuID ")
        sql.Append("        AND @GyomuYmd BETWEEN F.StartYmd AND F.EndYmd ")
        sql.Append("  WHERE (A.JimushoID = @JimushoID)  ")
        sql.Append("	    AND (A.NaibuID = @NaibuID) ")
        sql.Append("	    AND (@GyomuYmd  BETWEEN A.StartYmd AND A.EndYmd) ")
        ' Status '1' passes outright. Status '3' passes when there is no hire date or the hire
        ' month is not after the pay month; any other status is excluded. Style 112 gives yyyymmdd
        ' and LEFT 6 keeps yyyymm, so both sides are six-digit strings in calendar order. For
        ' example, a hire on 2024-04-10 gives '202404', which passes for @Shikyubi '202404' but
        ' not for '202403'.
        sql.Append("	    AND (A.ShainStatus = '1' ")
        sql.Append("	        OR (A.ShainStatus = '3' ")
        sql.Append("	            AND (A.NyushaYmd is NULL ")
        sql.Append("	                OR @Shikyubi >=  LEFT(CONVERT(varchar(8), A.NyushaYmd, 112), 6)))) ")
        sql.Append("	    AND (A.TaishokuYmd is NULL ")
        ' DATEADD(mm, DATEDIFF(mm,0,d)+n, 0) is the first day of the nth month after d's month,
        ' and LEFT 6 of its style-112 text is that month as yyyymm. For a retirement on 2024-03-15
        ' this +1 branch gives '202404', so any selected month up to '202404' keeps the employee
        ' whatever the payment settings.
        sql.Append("	        OR @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 1 , 0), 112), 6) ")
        ' The +2 window ('202405' in the example) applies when KyuyoShiharaiKbn is '1', whatever
        ' the closing day.
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("         AND F.KyuyoShiharaiKbn = '1' )")
        ' This is also +2 months, but for KyuyoShiharaiKbn '0' and only when the closing day is
        ' earlier than the retirement day of month. For example, closing day 10 with a retirement
        ' on the 15th qualifies, while a retirement on the 5th does not.
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("         AND F.KyuyoShimebi < DATEPART(dd, A.TaishokuYmd)  AND F.KyuyoShiharaiKbn = '0' )")
        ' The +3 window ('202406' in the example) applies for KyuyoShiharaiKbn '1' when the
        ' retirement day is after the closing day. Since '1' already has +2 unconditionally, the
        ' closing day decides between a two-month and a three-month window for that setting.
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 3 , 0), 112), 6) ")
        sql.Append("         AND F.KyuyoShimebi < DATEPART(dd, A.TaishokuYmd)  AND F.KyuyoShiharaiKbn = '1' )")
        ' This condition sits inside the retirement group's parentheses. A flagged slip therefore
        ' overrides the retirement window but not the status and hire-month check above.
        sql.Append("         OR E.MeisaiMakingKbn = 1) ")

        '社員表示順区分による表示順指定
        Dim sqlOrderBy As String
        ' Select Case True runs the first Case whose expression is True. Equals is called on
        ' shainHyojiJunKbn itself, so the argument must not be Nothing. A value other than '0' to
        ' '3' falls to Case Else and gets the same order as '0'.
        Select Case True
            Case shainHyojiJunKbn.Equals("0")
                sql.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("1")
                sql.Append("  ORDER BY A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("2")
                ' Codes '2' and '3' sort first on the joined D.Shikyubi so employees sharing a pay
                ' date sit together. Employees without a D match carry NULL there, which SQL
                ' Server puts first in ascending order.
                sql.Append("  ORDER BY D.Shikyubi ASC, A.BukaCode ASC, A.ShainCode ASC")
            Case shainHyojiJunKbn.Equals("3")
                sql.Append("  ORDER BY D.Shikyubi ASC, A.ShainCode ASC")
            Case Else
                sql.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
        End Select

        sqlOrderBy = sql.ToString()

        'パラメータ設定
        paramCollection.Add("@JimushoID", jimushoID)
        paramCollection.Add("@NaibuID", naibuID)
        paramCollection.Add("@GyomuYmd", gyomuYmd)
        ' @Shikyubi is cut to yyyymm because the SQL compares it with a six-character hire month.
        ' shikyubi needs at least six characters or Substring throws; for example, '20240325'
        ' becomes '202403'. SelectShainInfo binds the full value and trims it in SQL instead.
        paramCollection.Add("@Shikyubi", shikyubi.Substring(0, 6))
        ' @SelectedTsuki joins the first four characters of jigyoStartYmd to the month padded to
        ' two digits. For example, '20240401' with selectedTsuki 3 gives '202403' and with 11
        ' gives '202411'. The year part does not depend on selectedTsuki.
        paramCollection.Add("@SelectedTsuki", _
            jigyoStartYmd.Substring(0, 4) & String.Format("{0:00}", selectedTsuki))
        ' The same month reaches the SQL in two forms: the bare number here for the D and E joins,
        ' and the yyyymm string above for the retirement comparison.
        paramCollection.Add("@Tsuki", selectedTsuki)

        '給与明細実行クラス生成
        Dim resultData As New Data.NkyKyuyoMeisaiInputResultData

        'SQL実行
        If con Is Nothing Then
            ' With no connection the base class runs the query by itself. Otherwise it runs on the
            ' caller's connection and transaction, so it sees changes made earlier in that
            ' transaction. Only this query passes GeShainTableInfo, so its result set is the typed
            ' NkyShainInfoData rather than the generic T_Data set.
            Return MyBase.ExecSelect(sqlOrderBy, paramCollection, _
             AddressOf Me.GeShainTableInfo, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlOrderBy, paramCollection, _
                 AddressOf Me.GeShainTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細カウント取得
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>給与明細カウント</returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function GetMeisaiCount( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal ShoriKbn As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Counts first-payment slip headers of the office for a month range chosen by ShoriKbn and
        ' returns the count as the single value of a one-row result. The WHERE text and the @Tsuki
        ' value come from two separate Select Case blocks on ShoriKbn, which must be kept in step.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT COUNT(*) ")                              '給与明細データ
        sql.Append("  FROM T_NkyKyuyoMeisai ")
        sql.Append("  WHERE JimushoID = @JimushoID  ")
        sql.Append("	       AND NaibuID = @NaibuID ")

        '処理区分によってKey[月]の比較区分を追加
        Select Case ShoriKbn
            ' SHORIKBN_ZENGETSU and SHORIKBN_CURGETSU share the equality test and differ only in
            ' the bound set below. SHORIKBN_KAKOGETSU equals SHORIKBN_NIKAGETSU (1), so ShoriKbn 1
            ' gets Tsuki <= @Tsuki here with Tsuki - 2 as the bound; for Tsuki 6 that counts
            ' months 1 to 4.
            Case SHORIKBN_ZENGETSU, SHORIKBN_CURGETSU
                sql.Append("	   AND Tsuki = @Tsuki ")
            Case SHORIKBN_KAKOGETSU
                sql.Append("	   AND Tsuki <= @Tsuki ")
            ' SHORIKBN_YOKUGETSUIKO counts months after Tsuki itself, for example months 7 and up
            ' for Tsuki 6. A ShoriKbn outside 0 to 3 adds no month condition here and no @Tsuki
            ' parameter below, so all months of the office are counted.
            Case SHORIKBN_YOKUGETSUIKO
                sql.Append("	   AND Tsuki > @Tsuki ")
        End Select

        sql.Append("	       AND Kai = 1 ")

        '処理区分によって条件を分ける
        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード

        Select Case ShoriKbn
            Case SHORIKBN_ZENGETSU '前月
                ' The bound is plain subtraction: Tsuki 5 gives 4 here and 3 in the next case.
                ' This method does not wrap back into the previous year.
                paramCollection.Add("@Tsuki", Tsuki - 1)       'パラメータ/.月
            Case SHORIKBN_NIKAGETSU '二ヶ月
                paramCollection.Add("@Tsuki", Tsuki - 2)       'パラメータ/.月
            Case SHORIKBN_CURGETSU, SHORIKBN_YOKUGETSUIKO '当月, 翌月以降
                paramCollection.Add("@Tsuki", Tsuki)           'パラメータ/.月
        End Select


        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報取得 SQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="gyomuYmd">業務処理年月日</param>
    ''' <param name="shikyubi">社員給与支給日</param>
    ''' <param name="selectedTsuki">選択対象月</param>
    ''' <param name="jigyoStartYmd">事業開始日</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectShainInfo(ByVal jimushoID As String, ByVal naibuID As Integer, _
                    ByVal kanriID As Integer, ByVal gyomuYmd As String, ByVal shikyubi As String, _
                    ByVal selectedTsuki As Integer, ByVal jigyoStartYmd As String, _
                    Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                    Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                    Optional ByVal dataVersion As Integer = 0) As DataSet
        ' Loads one employee (KanriID) with names from the employment-class, post, department and
        ' site masters, plus resident-tax and basic-info fields. It applies the same status and
        ' retirement filters as GetShainList, so an employee the list would hide returns no row
        ' here.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        '社員情報取得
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
        sql.Append("	M_NkyShainInfo.YuukyuFurikaeKbn, ")
        sql.Append(" M_NkyShainJyuminzei.JyuminzeiChoshuKbn, ")
        sql.Append(" M_NkyBasicInfo.YuukyuKanzanJikan, ")
        sql.Append("	M_NkyShainInfo.TsukinhiKeisanKbn, ")
        sql.Append("	M_NkyShainInfo.TsukinhiKoumokuID, ")
        sql.Append("	M_NkyShainInfo.HendoTsukinhiInputKbn ")

        ' Each master is LEFT JOINed on its code and on the version valid on @GyomuYmd. An unknown
        ' or expired code therefore yields NULL name columns rather than removing the employee.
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
        ' E is the selected month's first-payment slip header. It is needed only for the
        ' MeisaiMakingKbn override at the end of the WHERE clause.
        sql.Append(" LEFT JOIN T_NkyKyuyoMeisai AS E ")
        sql.Append("	    ON M_NkyShainInfo.JimushoID = E.JimushoID ")
        sql.Append("     AND M_NkyShainInfo.NaibuID = E.NaibuID ")
        sql.Append("     AND M_NkyShainInfo.KanriID = E.KanriID ")
        sql.Append("     AND E.Tsuki =  @Tsuki ")
        sql.Append("     AND E.Kai = 1 ")

        sql.Append("WHERE	M_NkyShainInfo.JimushoID = @JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = @NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = @KanriID  ")
        sql.Append("		AND @GyomuYmd BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd  ")
        sql.Append("	    AND (M_NkyShainInfo.ShainStatus = '1' ")
        sql.Append("	        OR (M_NkyShainInfo.ShainStatus = '3' ")
        sql.Append("	            AND (M_NkyShainInfo.NyushaYmd is NULL ")
        ' Here the trim to yyyymm is done in SQL with LEFT(@Shikyubi, 6) because the full shikyubi
        ' is bound below. The test matches GetShainList's, written with the sides swapped.
        sql.Append("	                OR LEFT(CONVERT(VARCHAR, M_NkyShainInfo.NyushaYmd, 112), 6) <= LEFT(@Shikyubi, 6) ) )) ")
        sql.Append("	    AND (M_NkyShainInfo.TaishokuYmd is NULL ")
        sql.Append("	        OR @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,M_NkyShainInfo.TaishokuYmd) + 1 , 0), 112), 6) ")
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,M_NkyShainInfo.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("         AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' )")
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,M_NkyShainInfo.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("         AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '0' )")
        sql.Append("	        OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,M_NkyShainInfo.TaishokuYmd) + 3 , 0), 112), 6) ")
        sql.Append("         AND M_NkyBasicInfo.KyuyoShimebi < DATEPART(dd, M_NkyShainInfo.TaishokuYmd)  AND M_NkyBasicInfo.KyuyoShiharaiKbn = '1' )")
        sql.Append("         OR E.MeisaiMakingKbn = 1) ")
        sql.Append("  ORDER BY M_NkyShainInfo.BukaCode, M_NkyShainInfo.ShainCode ASC ")

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", jimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", naibuID)           'パラメータ/.内部コード
        paramCollection.Add("@GyomuYmd", gyomuYmd)         'パラメータ/.業務処理年月日
        paramCollection.Add("@KanriID", kanriID)           'パラメータ/.管理コード

        paramCollection.Add("@Shikyubi", shikyubi)         'パラメータ/.支給日
        ' This builds yyyymm the same way as GetShainList: for example, '2024' from jigyoStartYmd
        ' and selectedTsuki 11 give '202411', compared against the retirement windows.
        paramCollection.Add("@SelectedTsuki", _
             jigyoStartYmd.Substring(0, 4) & String.Format("{0:00}", selectedTsuki))
        paramCollection.Add("@Tsuki", selectedTsuki)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
               AddressOf Me.GeDBTableInfo, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 明細勤怠単価情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectMesaiKintaiTankaInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal KanriID As Integer, _
        ByVal KoyouKbnID As Integer, _
        ByVal Tsuki As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Reads the saved attendance and unit-price items of one employee's first-payment slip for
        ' a month as one list ordered by layout position, tying rows to an employment class
        ' through KoyouKbnID.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		Tsuki, ")
        sql.Append("		Kai, ")
        sql.Append("		KanriID, ")
        sql.Append("		KoyouKbnID, ")
        sql.Append("		KoumokuLayoutID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuDisplayName, ")
        sql.Append("		KoumokuSetteichi, ")
        sql.Append("		KoumokuSetteichiKbn, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		KintaiInputKbn, ")
        sql.Append("		KagenKbn, ")
        sql.Append("		KoumokuKeisanKbn, ")
        sql.Append("		KoumokuKeisanShiki, ")
        sql.Append("		TankaHasuShoriTanni, ")
        sql.Append("		TankaHasuShoriKbn, ")
        sql.Append("		TitlePrintKbn, ")
        sql.Append("		Hikazei, ")
        sql.Append("		RowVersion, ")
        sql.Append("		LastUpdateUserID, ")
        sql.Append("		LastUpdateTime ")
        sql.Append("	FROM ( ")
        ' Attendance rows have no calculation, rounding or tax columns, so those positions are
        ' NULL. The two SELECTs of a UNION must line up column for column, so a column added on
        ' one side needs a placeholder in the same position on the other.
        sql.Append("   (SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		Tsuki, ")
        sql.Append("		Kai, ")
        sql.Append("		KanriID, ")
        sql.Append("		KoyouKbnID, ")
        sql.Append("		KoumokuLayoutID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuDisplayName, ")
        sql.Append("		KoumokuSetteichi, ")
        sql.Append("		KoumokuSetteichiKbn, ")
        sql.Append("		KoumokuZokuseiCode, ")
        sql.Append("		KintaiInputKbn, ")
        sql.Append("		KagenKbn, ")
        sql.Append("		NULL AS KoumokuKeisanKbn, ")
        sql.Append("		KoumokuKeisanShiki, ")
        sql.Append("		NULL AS TankaHasuShoriTanni, ")
        sql.Append("		NULL AS TankaHasuShoriKbn, ")
        sql.Append("		TitlePrintKbn, ")
        sql.Append("		NULL AS Hikazei, ")
        sql.Append("		RowVersion, ")
        sql.Append("		LastUpdateUserID, ")
        sql.Append("		LastUpdateTime ")
        sql.Append("FROM T_NkyKyuyoMeisaiKintai  ")
        sql.Append("WHERE    T_NkyKyuyoMeisaiKintai.JimushoID = @JimushoID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiKintai.NaibuID = @NaibuID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiKintai.Tsuki = @Tsuki  ")
        sql.Append("     AND T_NkyKyuyoMeisaiKintai.Kai = 1  ")
        sql.Append("     AND T_NkyKyuyoMeisaiKintai.KanriID = @KanriID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiKintai.KoyouKbnID = @KoyouKbnID  ")
        ' UNION, not UNION ALL, discards rows that are identical in every column, whether they
        ' come from one table or both.
        sql.Append(") UNION (  ")
        sql.Append(" SELECT  ")
        sql.Append("		JimushoID, ")
        sql.Append("		NaibuID, ")
        sql.Append("		Tsuki, ")
        sql.Append("		Kai, ")
        sql.Append("		KanriID, ")
        sql.Append("		KoyouKbnID, ")
        sql.Append("		KoumokuLayoutID, ")
        sql.Append("		KoumokuKbn, ")
        sql.Append("		KoumokuID, ")
        sql.Append("		KoumokuDisplayName, ")
        sql.Append("		KoumokuSetteichi, ")
        sql.Append("		KoumokuSetteichiKbn, ")
        sql.Append("		KoumokuZokuseiCode, ")
        ' Unit-price rows have no KintaiInputKbn or KagenKbn, so NULL fills those slots to keep
        ' the two halves aligned.
        sql.Append("		NULL AS KintaiInputKbn, ")
        sql.Append("		NULL AS KagenKbn, ")
        sql.Append("		KoumokuKeisanKbn, ")
        sql.Append("		KoumokuKeisanShiki, ")
        sql.Append("		TankaHasuShoriTanni, ")
        sql.Append("		TankaHasuShoriKbn, ")
        sql.Append("		TitlePrintKbn, ")
        sql.Append("		Hikazei, ")
        sql.Append("		RowVersion, ")
        sql.Append("		LastUpdateUserID, ")
        sql.Append("		LastUpdateTime ")
        sql.Append("FROM T_NkyKyuyoMeisaiTanka  ")
        sql.Append("WHERE    T_NkyKyuyoMeisaiTanka.JimushoID = @JimushoID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiTanka.NaibuID = @NaibuID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiTanka.Tsuki = @Tsuki  ")
        sql.Append("     AND T_NkyKyuyoMeisaiTanka.Kai = 1  ")
        sql.Append("     AND T_NkyKyuyoMeisaiTanka.KanriID = @KanriID  ")
        sql.Append("     AND T_NkyKyuyoMeisaiTanka.KoyouKbnID = @KoyouKbnID  ")
        ' The outer SELECT over the derived table UNIONTBL lets the ORDER BY on KoumokuLayoutID
        ' apply to the merged rows.
        sql.Append(") ) UNIONTBL  ")
        sql.Append("ORDER BY KoumokuLayoutID ASC")

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)               'パラメータ/.処月
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)     'パラメータ/.雇用区分コード

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算のための計算式を取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectKyuyoKeisanShikiInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal KanriID As Integer, _
        ByVal KoyouKbnID As Integer, _
        ByVal Tsuki As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Finds which attendance items on one employee's slip are formula-driven. A KoumokuKbn 1
        ' slip row qualifies when its item master has KeisanShikiUseFlg 1 and the employment class
        ' has a KeisanShikiID 1 formula for the item with a fixed value or a source item set.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT T3.KoumokuID ")
        ' Comma-listed tables with join conditions in WHERE act as inner joins, so a slip row
        ' lacking either master row is left out. There is no DISTINCT and neither master is
        ' limited by date, so a KoumokuID appears once for each matching T2 and T3 pair.
        sql.Append("FROM  T_NkyKyuyoMeisaiKintai T1 ")
        sql.Append("      ,M_NkyKyuyoKintai T2 ")
        sql.Append("      ,M_NkyKyuyoKeisanShiki T3 ")
        sql.Append("WHERE T1.JimushoID = @JimushoID ")
        sql.Append("  AND T1.NaibuID = @NaibuID ")
        sql.Append("  AND T1.Tsuki = @Tsuki ")
        sql.Append("  AND T1.Kai = 1 ")
        sql.Append("  AND T1.KanriID = @KanriID ")
        sql.Append("  AND T1.KoyouKbnID = @KoyouKbnID ")
        sql.Append("  AND T1.KoumokuKbn = 1 ")
        sql.Append("  AND T1.JimushoID = T2.JimushoID  ")
        sql.Append("  AND T1.NaibuID = T2.NaibuID  ")
        sql.Append("  AND T1.KoumokuKbn = T2.KoumokuKbn  ")
        sql.Append("  AND T1.KoumokuID = T2.KoumokuID  ")
        sql.Append("  AND T2.KeisanShikiUseFlg = 1  ")
        sql.Append("  AND T1.JimushoID = T3.JimushoID  ")
        sql.Append("  AND T1.NaibuID = T3.NaibuID  ")
        sql.Append("  AND T1.KoyouKbnID = T3.KoyouKbnID  ")
        sql.Append("  AND T1.KoumokuKbn = T3.KoumokuKbn  ")
        sql.Append("  AND T1.KoumokuID = T3.KoumokuID  ")
        ' Only formula rows with KeisanShikiID 1 count, and at least one of the two parameters
        ' must be set. A row with both ParameterKoteichi and ParameterKoumokuID NULL is ignored.
        sql.Append("  AND T3.KeisanShikiID = 1  ")
        sql.Append("  AND ((T3.ParameterKoteichi IS NOT NULL) OR (T3.ParameterKoumokuID IS NOT NULL))  ")

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)               'パラメータ/.処月
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)     'パラメータ/.雇用区分コード

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細の初期処理を行うための情報を取得
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="ZennenNaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectMesaiInitializeInfo( _
        ByVal JimushoID As String, ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, ByVal Shikyubi As String, _
        ByVal KanriID As Integer, ByVal ZennenNaibuID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Gathers what is needed to start one employee's slip for a month: master snapshot, names,
        ' pay date, working-time figures, insurance and dependant data, and carry-over rates. The
        ' carry-over rates come from the previous month's slip. Shikyubi is the effective date for
        ' every dated master, so each contributes its version valid on the pay date.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder
        ' The employee row valid on @Shikyubi is first copied into temporary table #s. The main
        ' query then reads #s under the alias M_NkyShainInfo, so the joins keep their column
        ' references. SELECT INTO creates #s and fails if one already exists in the session.
        sql.Append("(SELECT * into #s ")
        sql.Append("FROM M_NkyShainInfo ")
        sql.Append("WHERE ")
        sql.Append("M_NkyShainInfo.JimushoID = @JimushoID ")
        sql.Append("    AND M_NkyShainInfo.NaibuID = @NaibuID ")
        sql.Append("    AND M_NkyShainInfo.KanriID = @KanriID ")
        sql.Append("    AND @Shikyubi BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd) ")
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
        sql.Append("	M_NkyShainKyuyoShikyubi.Shikyubi, ")
        sql.Append("	M_NkyShainInfo.Birthday, ")
        sql.Append("	M_NkyBasicInfo.HokenChoshuKbn, ")
        sql.Append("	M_NkyShainInfo.ShiharaiKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosu, ")
        ' CalenderInputKbn '0' takes working hours and days from the office-wide basic info and
        ' calendar. Any other value, NULL included, takes them from the employment class and its
        ' calendar.
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.NichiShoteiRoudouJikan ELSE M_NkyKoyouKbn.NichiShoteiRoudouJikan END AS NichiShoteiRoudouJikan, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyCalender.ShoteiRoudouNissu ELSE M_NkyKoyouKbnCalender.ShoteiRoudouNissu END AS ShoteiRoudouNissu, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.TsukiShoteiRoudouJikan ELSE M_NkyKoyouKbn.TsukiShoteiRoudouJikan END AS TsukiShoteiRoudouJikan, ")
        sql.Append("	CASE WHEN M_NkyBasicInfo.CalenderInputKbn = '0' THEN M_NkyBasicInfo.TsukiShoteiRoudouNissu ELSE M_NkyKoyouKbn.TsukiShoteiRoudouNissu END AS TsukiShoteiRoudouNissu, ")
        ' The previous slip's rates shift one place back: its ZenWarimashiRitsu1 becomes
        ' ZenZenWarimashiRitsu, its WarimashiRitsu becomes ZenWarimashiRitsu1, and WarimashiRitsu
        ' is the current unit-price master rate. Each becomes 0 when absent, so with no previous
        ' slip both carried rates read 0.
        sql.Append("	CASE WHEN T_NkyKyuyoMeisai.ZenWarimashiRitsu1 IS NULL THEN 0 ELSE T_NkyKyuyoMeisai.ZenWarimashiRitsu1 END AS ZenZenWarimashiRitsu, ")
        sql.Append("	CASE WHEN T_NkyKyuyoMeisai.WarimashiRitsu IS NULL THEN 0 ELSE T_NkyKyuyoMeisai.WarimashiRitsu END AS ZenWarimashiRitsu1, ")
        sql.Append("	CASE WHEN M_NkyKyuyoTanka.WarimashiRitsu IS NULL THEN 0 ELSE M_NkyKyuyoTanka.WarimashiRitsu END AS WarimashiRitsu, ")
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
        sql.Append("	M_NkyShainInfo.NyushaYmd, ")
        sql.Append("	M_NkyShainInfo.YuukyuKoushinKaishiNen, ")
        sql.Append("	M_NkyShainKanyuRireki.HihokenshaKbn AS KoyoHokenKbn, ")
        ' RodoHokenKbn takes the employee insurance value, defaulting to '2' when NULL, unless
        ' that value is '0'. In that case the post master's YakushokuKbn is used, also defaulting
        ' to '2'. For example, employee '0' with post '1' gives '1', and an employee NULL gives
        ' '2' without consulting the post.
        sql.Append("	CASE WHEN ISNULL(M_NkyShainHoken.YakushokuKbn, '2') = '0' THEN ")
        sql.Append("	          ISNULL(M_NkyYakushoku.YakushokuKbn, '2') ")
        sql.Append("	     ELSE ISNULL(M_NkyShainHoken.YakushokuKbn, '2') END AS RodoHokenKbn, ")
        sql.Append("	M_NkyShainHoken.RousaiTaishoshaKbn AS RosaiHokenKbn, ")
        sql.Append("	M_NkyShainFuyoNinzu.GensenFuyosuKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKbn, ")
        sql.Append("	M_NkyShainHaigusha.HaiKojoKbn, ")
        sql.Append("	M_NkyBasicInfo.KaniYoshikiKbn ")

        ' The main query has no WHERE clause; the office, employee and date filter lives entirely
        ' in the statement that fills #s. #s must therefore stay the FROM source for the result to
        ' cover one employee.
        sql.Append("FROM  #s as M_NkyShainInfo LEFT JOIN M_NkyKoyouKbn  ")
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
        ' The pay-date row is matched on the month number @Tsuki and Kai 1 as well as on the date
        ' range.
        sql.Append("	LEFT JOIN M_NkyShainKyuyoShikyubi ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKyuyoShikyubi.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKyuyoShikyubi.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKyuyoShikyubi.KanriID ")
        sql.Append("		AND M_NkyShainKyuyoShikyubi.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoShikyubi.Kai = 1 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoShikyubi.StartYmd AND M_NkyShainKyuyoShikyubi.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainHoken ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHoken.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHoken.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHoken.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainKanyuRireki ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainKanyuRireki.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainKanyuRireki.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainKanyuRireki.KanriID ")
        ' KoyoHokenKbn is read from the enrolment-history row with HokenShubetsu 5.
        sql.Append("		AND M_NkyShainKanyuRireki.HokenShubetsu = 5 ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKanyuRireki.StartYmd AND M_NkyShainKanyuRireki.EndYmd  ")
        ' This is the one INNER JOIN. If the office has no basic-info row valid on @Shikyubi, the
        ' method returns no row even though the employee exists.
        sql.Append("	INNER JOIN M_NkyBasicInfo ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyBasicInfo.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyBasicInfo.NaibuID  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyBasicInfo.StartYmd AND M_NkyBasicInfo.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyShainFuyoNinzu ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainFuyoNinzu.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainFuyoNinzu.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainFuyoNinzu.KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainFuyoNinzu.StartYmd AND M_NkyShainFuyoNinzu.EndYmd  ")
        ' Both calendars are joined whatever CalenderInputKbn holds, and the CASE expressions in
        ' the select list choose between them.
        sql.Append("	LEFT JOIN M_NkyCalender ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyCalender.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyCalender.NaibuID  ")
        sql.Append("		AND @Tsuki = M_NkyCalender.Tsuki  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyCalender.StartYmd AND M_NkyCalender.EndYmd  ")
        sql.Append("	LEFT JOIN M_NkyKoyouKbnCalender ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKoyouKbnCalender.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKoyouKbnCalender.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KoyouKbnID = M_NkyKoyouKbnCalender.KoyouKbnID  ")
        sql.Append("		AND @Tsuki = M_NkyKoyouKbnCalender.Tsuki  ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKoyouKbnCalender.StartYmd AND M_NkyKoyouKbnCalender.EndYmd  ")
        ' This reads the previous month's first-payment slip. Its keys come from parameters rather
        ' than the employee row, except that in January the KanriID is matched against the
        ' employee's ZennenKanriID.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisai ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = T_NkyKyuyoMeisai.JimushoID  ")
        sql.Append("		AND T_NkyKyuyoMeisai.NaibuID = @MeisaiYoNaibuID ")
        sql.Append("		AND T_NkyKyuyoMeisai.Tsuki = @MeisaiYoTsuki ")
        sql.Append("		AND T_NkyKyuyoMeisai.Kai = 1 ")

        ' The SQL text here and the parameter list below both branch on 1 = Tsuki and must stay in
        ' step, because @MeisaiYoKanriID is added only when this text uses it.
        If 1 = Tsuki Then
            sql.Append("		AND M_NkyShainInfo.ZennenKanriID = T_NkyKyuyoMeisai.KanriID ")
        Else
            sql.Append("		AND T_NkyKyuyoMeisai.KanriID = @MeisaiYoKanriID ")
        End If

        ' The unit-price master row with KoumokuKbn '2' and KoumokuZokuseiCode '007' supplies the
        ' current WarimashiRitsu. It is keyed by office, not by employee.
        sql.Append("	LEFT JOIN M_NkyKyuyoTanka ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyKyuyoTanka.NaibuID ")
        sql.Append("		AND M_NkyKyuyoTanka.KoumokuKbn = '2' ")
        sql.Append("		AND M_NkyKyuyoTanka.KoumokuZokuseiCode = '007' ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoTanka.StartYmd AND M_NkyKyuyoTanka.EndYmd  ")
        ' Unlike the other joins, spouse data has no StartYmd/EndYmd condition. Each row this
        ' employee has in M_NkyShainHaigusha therefore yields its own result row.
        sql.Append("	LEFT JOIN M_NkyShainHaigusha ")
        sql.Append("		ON M_NkyShainInfo.JimushoID = M_NkyShainHaigusha.JimushoID  ")
        sql.Append("		AND M_NkyShainInfo.NaibuID = M_NkyShainHaigusha.NaibuID  ")
        sql.Append("		AND M_NkyShainInfo.KanriID = M_NkyShainHaigusha.KanriID  ")

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)               'パラメータ/.処月
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        If 1 = Tsuki Then
            ' January reaches back to month 12 under the previous year's internal ID, with the
            ' employee matched through ZennenKanriID rather than @MeisaiYoKanriID.
            paramCollection.Add("@MeisaiYoTsuki", 12)               'パラメータ/.月
            paramCollection.Add("@MeisaiYoNaibuID", ZennenNaibuID)           '前年内部コード
        Else
            ' Other months step back one month within the same year and IDs; for example, Tsuki 4
            ' reads month 3 under the same NaibuID and KanriID.
            paramCollection.Add("@MeisaiYoTsuki", Tsuki - 1)               'パラメータ/.月
            paramCollection.Add("@MeisaiYoKanriID", KanriID)           '管理コード
            paramCollection.Add("@MeisaiYoNaibuID", NaibuID)
        End If

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 明細勤怠情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectKintaiData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Shikyubi As String, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Lists the attendance items (layout KoumokuKbn '1') laid out for an employment class with
        ' their attendance-master settings. The INNER JOIN drops an item unless both its layout
        ' row and its master row are valid on Shikyubi. There is no ORDER BY, so row order is
        ' whatever SQL Server returns.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoKintai.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoKintai.KintaiInputKbn, ")
        sql.Append("	M_NkyKyuyoKintai.KagenKbn, ")
        sql.Append("	M_NkyKyuyoKintai.TitlePrintKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoKintai ")
        sql.Append("	ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoKintai.JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoKintai.NaibuID ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoKintai.KoumokuKbn ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoKintai.KoumokuID ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoKintai.StartYmd AND M_NkyKyuyoKintai.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '1' ")   '勤怠フラグ'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 明細勤怠情報[有休情報]取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="ZenKanriID"></param>
    ''' <param name="ZennenNaibuID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectKintaiYuukyuData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal Shikyubi As String, _
        ByVal KanriID As Integer, _
        ByVal ZenKanriID As Integer, _
        ByVal ZennenNaibuID As Integer, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0, _
        Optional ByVal isZenYukyuZanOnly As Boolean = False) As DataSet
        ' Lists the paid-leave items (layout KoumokuKbn '6') of an employment class with
        ' carry-overs from the previous month's slip. The carry-overs are two leave values from
        ' attendance rows and two transfer-remaining-hour figures from the slip header.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        Dim manageNaibuId As Integer
        Dim manageTsuki As Integer
        Dim managerId As Integer
        ' January looks at December of the previous year using ZennenNaibuID and the caller's
        ' ZenKanriID. Any other month looks one month back with the current IDs; for example,
        ' Tsuki 7 reads month 6 under NaibuID and KanriID.
        If 1 = Tsuki Then
            '1月の場合は前年12月の明細データを参照する
            manageNaibuId = ZennenNaibuID
            manageTsuki = 12
            managerId = ZenKanriID
        Else
            manageNaibuId = NaibuID
            manageTsuki = Tsuki - 1
            managerId = KanriID
        End If

        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoYuukyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoYuukyu.YuukyuInputKbn, ")
        sql.Append("	M_NkyKyuyoYuukyu.KagenKbn, ")
        sql.Append("	M_NkyKyuyoYuukyu.TitlePrintKbn, ")
        sql.Append("	A.KoumokuSetteichi as AKoumokuSetteichi, ")
        sql.Append("	B.KoumokuSetteichi as BKoumokuSetteichi, ")
        sql.Append("	T_NkyKyuyoMeisai.ZenYuukyuFurikaeZanJikan, ")
        sql.Append("	T_NkyKyuyoMeisai.YuukyuFurikaeZanJikan ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoYuukyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoYuukyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoYuukyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoYuukyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoYuukyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoYuukyu.StartYmd AND M_NkyKyuyoYuukyu.EndYmd  ")
        ' A and B are the previous month's leave rows with KoumokuZokuseiCode '005' and '006'.
        ' They join on the office and parameters only, not on the layout item, so the same A and B
        ' values, or NULL, appear on every returned layout row.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisaiKintai A ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = A.JimushoID  ")
        sql.Append("		AND A.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND A.Tsuki = @Tsuki ")
        sql.Append("		AND A.Kai = 1 ")
        sql.Append("		AND A.KanriID = @managerID ")
        sql.Append("		AND A.KoumokuKbn = '6' ")
        sql.Append("		AND A.KoumokuZokuseiCode = '005' ")
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisaiKintai B ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = B.JimushoID  ")
        sql.Append("		AND B.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND B.Tsuki = @Tsuki ")
        sql.Append("		AND B.Kai = 1 ")
        sql.Append("		AND B.KanriID = @managerID ")
        sql.Append("		AND B.KoumokuKbn = '6' ")
        sql.Append("		AND B.KoumokuZokuseiCode = '006' ")
        ' The previous month's slip header joins the same way and supplies the two
        ' transfer-remaining-hour columns.
        sql.Append("	LEFT JOIN T_NkyKyuyoMeisai ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = T_NkyKyuyoMeisai.JimushoID  ")
        sql.Append("		AND T_NkyKyuyoMeisai.NaibuID = @komonsakiNaibuID ")
        sql.Append("		AND T_NkyKyuyoMeisai.Tsuki = @Tsuki ")
        sql.Append("		AND T_NkyKyuyoMeisai.Kai = 1 ")
        sql.Append("		AND T_NkyKyuyoMeisai.KanriID = @managerID ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '6' ")   '休暇準拠'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        ' isZenYukyuZanOnly keeps only the items with attribute codes '001' and '002'; the carried
        ' columns are unaffected.
        If isZenYukyuZanOnly Then
            sql.Append("	AND (M_NkyKyuyoYuukyu.KoumokuZokuseiCode = '001' OR M_NkyKyuyoYuukyu.KoumokuZokuseiCode = '002') ")
        End If

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@komonsakiNaibuID", manageNaibuId)
        ' @Tsuki is bound to the look-back month computed above, not to the Tsuki argument. The
        ' layout and leave master are dated by @Shikyubi, so they follow the current pay date.
        paramCollection.Add("@Tsuki", manageTsuki)               'パラメータ/.処月
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@managerID", managerId)           'パラメータ/.管理コード
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 明細単価情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectTankaData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal Shikyubi As String, _
        ByVal KanriID As Integer, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Lists the unit-price items (layout KoumokuKbn '2') of an employment class with master
        ' rounding and tax settings and the employee's calculation setting. Both joins are INNER,
        ' so an item appears only when the employee has an M_NkyShainKyuyoTanka row for @Tsuki,
        ' Kai 1 and KanriID valid on Shikyubi.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoTanka.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainKyuyoTanka.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyKyuyoTanka.TankaHasuShoriTanni, ")
        sql.Append("	M_NkyKyuyoTanka.TankaHasuShoriKbn, ")
        ' TitlePrintKbn is not read from any table here; every row gets '1'.
        sql.Append("	'1' AS TitlePrintKbn, ")
        sql.Append("	M_NkyKyuyoTanka.Hikazei ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoTanka ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoTanka.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoTanka.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoTanka.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoTanka.StartYmd AND M_NkyKyuyoTanka.EndYmd  ")
        sql.Append("	INNER JOIN M_NkyShainKyuyoTanka ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoTanka.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoTanka.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoTanka.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoTanka.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoTanka.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoTanka.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoTanka.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoTanka.StartYmd AND M_NkyShainKyuyoTanka.EndYmd ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        ' '2' is the same category code that SelectMesaiInitializeInfo uses to pick the overtime
        ' rate row from M_NkyKyuyoTanka.
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '2' ")   '単価フラグ'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)           'パラメータ/.処月
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 明細支給情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectShikyuData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal Shikyubi As String, _
        ByVal KanriID As Integer, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Has the same shape as SelectTankaData, for payment items (layout KoumokuKbn '3'). It
        ' returns master rounding, title and aggregation flags plus the employee's Shikyu amount.
        ' Items without an employee row for @Tsuki, Kai 1 and KanriID valid on Shikyubi are
        ' dropped by the INNER JOIN.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoShikyu.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainKyuyoShikyu.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyKyuyoShikyu.ShikyuHasuShori, ")
        sql.Append("	M_NkyKyuyoShikyu.TitlePrintKbn, ")
        sql.Append("	M_NkyKyuyoShikyu.ChinginShukeiKbn, ")
        sql.Append("	M_NkyKyuyoShikyu.HoushuShukeiKbn, ")
        sql.Append("	M_NkyShainKyuyoShikyu.Shikyu ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoShikyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoShikyu.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoShikyu.StartYmd AND M_NkyKyuyoShikyu.EndYmd  ")
        sql.Append("	INNER JOIN M_NkyShainKyuyoShikyu ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoShikyu.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoShikyu.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoShikyu.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoShikyu.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoShikyu.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoShikyu.StartYmd AND M_NkyShainKyuyoShikyu.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("	AND M_NkyKyuyoLayout.KoumokuKbn = '3' ")   '支給フラグ'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)           'パラメータ/.処月
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 明細控除情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectKojoData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Tsuki As Integer, _
        ByVal Shikyubi As String, _
        ByVal KanriID As Integer, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Lists deduction items (layout KoumokuKbn '4') with the master's rounding and title flag
        ' and the employee's Kojo amount. They are filtered the same way as the payment query, so
        ' missing employee rows drop the item.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoKojo.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyShainKyuyoKojo.KoumokuKeisanKbn, ")
        sql.Append("	M_NkyKyuyoKojo.KojoHasuShori, ")
        sql.Append("	M_NkyKyuyoKojo.TitlePrintKbn, ")
        sql.Append("	M_NkyShainKyuyoKojo.Kojo ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoKojo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoKojo.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoKojo.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoKojo.StartYmd AND M_NkyKyuyoKojo.EndYmd  ")
        sql.Append("	INNER JOIN M_NkyShainKyuyoKojo ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyShainKyuyoKojo.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyShainKyuyoKojo.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyShainKyuyoKojo.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyShainKyuyoKojo.KoumokuID ")
        sql.Append("		AND M_NkyShainKyuyoKojo.Tsuki = @Tsuki ")
        sql.Append("		AND M_NkyShainKyuyoKojo.Kai = 1 ")
        sql.Append("		AND M_NkyShainKyuyoKojo.KanriID = @KanriID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyShainKyuyoKojo.StartYmd AND M_NkyShainKyuyoKojo.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("        	AND M_NkyKyuyoLayout.KoumokuKbn = '4' ")   '控除フラグ'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Tsuki", Tsuki)           'パラメータ/.処月
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KanriID", KanriID)           'パラメータ/.管理コード
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 明細その他情報取得 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Shikyubi"></param>
    ''' <param name="KoyouKbnID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function SelectSonotaData( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal Shikyubi As String, _
        ByVal KoyouKbnID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Other items (layout KoumokuKbn '5') come from the layout and item master alone. With no
        ' employee table joined, the result depends only on office, employment class and Shikyubi,
        ' which is why no Tsuki or KanriID is taken.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT  ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuLayoutID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuKbn, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuID, ")
        sql.Append("	M_NkyKyuyoLayout.KoumokuDisplayName, ")
        sql.Append("	M_NkyKyuyoSonota.KoumokuZokuseiCode, ")
        sql.Append("	M_NkyKyuyoSonota.TitlePrintKbn ")
        sql.Append("FROM M_NkyKyuyoLayout  ")
        sql.Append("	INNER JOIN M_NkyKyuyoSonota ")
        sql.Append("		ON M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoSonota.JimushoID  ")
        sql.Append("		AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoSonota.NaibuID ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoSonota.KoumokuKbn ")
        sql.Append("		AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoSonota.KoumokuID ")
        sql.Append("		AND @Shikyubi BETWEEN M_NkyKyuyoSonota.StartYmd AND M_NkyKyuyoSonota.EndYmd  ")
        sql.Append("WHERE M_NkyKyuyoLayout.JimushoID = @JimushoID  ")
        sql.Append("        	AND M_NkyKyuyoLayout.NaibuID = @NaibuID  ")
        sql.Append("        	AND @Shikyubi BETWEEN M_NkyKyuyoLayout.StartYmd AND M_NkyKyuyoLayout.EndYmd  ")
        sql.Append("        	AND M_NkyKyuyoLayout.KoumokuKbn = '5' ")   'その他フラグ'
        sql.Append("	AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")


        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード
        paramCollection.Add("@Shikyubi", Shikyubi)         'パラメータ/.支給日
        paramCollection.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細テーブルから該当給与明細を削除するSQL
    ''' </summary>
    ''' <param name="TableName">テーブル名</param>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">処月</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function DeleteMeisaiInfo(ByVal TableName As String, _
                                    ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal Tsuki As Integer, _
                                    ByVal KanriId As Integer, _
                                    Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Deletes one employee's first-payment rows for one month from the table the caller names.
        ' That table must have JimushoID, NaibuID, Tsuki, Kai and KanriID columns.
        Dim paramCollection As New ParameterCollection
        ' A table name cannot be a SQL parameter, so it goes into the text through QuoteTableName,
        ' which wraps it in brackets.
        Dim sql As New System.Text.StringBuilder

        'SQL文作成
        sql.Append(String.Format("DELETE FROM {0} ", QuoteTableName(TableName)))
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Tsuki = @Tsuki  ")
        sql.Append("        	AND Kai = 1 ")
        sql.Append("        	AND KanriID = @KanriID ")

        Dim sqlStr As String = sql.ToString

        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)
        paramCollection.Add("@NaibuID", NaibuID)
        paramCollection.Add("@Tsuki", Tsuki)
        paramCollection.Add("@KanriID", KanriId)

        '更新処理実行
        If con Is Nothing Then
            ' The Integer from ExecDelete is returned as is; the header documents it as the number
            ' of rows updated.
            Return MyBase.ExecDelete(sqlStr, paramCollection, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sqlStr, paramCollection, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与支給日テーブルから該当給与明細を更新するSQL
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="Tsuki">処月</param>
    ''' <param name="Shikyubi">支給日</param>
    ''' <param name="UserID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>更新件数</returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function UpdateShikyubi(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal Tsuki As Integer, _
                                    ByVal Shikyubi As String, _
                                    ByVal UserID As String, _
                                    Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Resets InputFlg to 0 on the office's pay-date master row for a month, limited to
        ' ShikyuKbnID 0 and Kai 1, and stamps the user and time. The statement is run through
        ' ExecDelete, whose Integer result is passed back.
        Dim paramCollection As New ParameterCollection
        Dim sql As New System.Text.StringBuilder

        'SQL文作成
        sql.Append("UPDATE M_NkyKyuyoShikyubi ")
        sql.Append("     SET InputFlg = 0, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND ShikyuKbnID = 0 ")
        sql.Append("        	AND Tsuki = @Tsuki  ")
        sql.Append("        	AND Kai = 1 ")
        ' The BETWEEN picks the master version in effect on the pay date, as the read methods do.
        sql.Append("	        AND @Shikyubi BETWEEN StartYmd AND EndYmd ")

        Dim sqlStr As String = sql.ToString

        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)
        paramCollection.Add("@NaibuID", NaibuID)
        paramCollection.Add("@Tsuki", Tsuki)
        paramCollection.Add("@Shikyubi", Shikyubi)
        paramCollection.Add("@UserID", UserID)

        '更新処理実行
        If con Is Nothing Then
            Return MyBase.ExecDelete(sqlStr, paramCollection, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sqlStr, paramCollection, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 確定月のデータのカウント取得
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>給与明細カウント</returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function GetKakuGetsuCount( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Returns one row per month that has first-payment slip headers for the office, with the
        ' header count in column Count. The highest month number comes first, and an office with
        ' no slips returns an empty table.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT Tsuki, COUNT(*) AS Count") '給与明細データグループ
        sql.Append(" FROM T_NkyKyuyoMeisai ")
        sql.Append(" WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Kai = 1 ")
        sql.Append(" GROUP BY Tsuki ")
        sql.Append(" ORDER BY Tsuki DESC")

        Dim sqlStr As String = sql.ToString
        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)       'パラメータ/.事務所コード
        paramCollection.Add("@NaibuID", NaibuID)           'パラメータ/.内部コード

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
                AddressOf Me.GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    '''  給与明細テーブル[LockFlg]の更新 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="UserID"></param>
    ''' <param name="ShoriKbn"></param>
    ''' <param name="value"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function UpdateMeisaiLockFlg(ByVal JimushoID As String, _
                                       ByVal NaibuID As Integer, _
                                       ByVal Tsuki As Integer, _
                                       ByVal UserID As String, _
                                       ByVal ShoriKbn As Integer, _
                                        ByVal value As Integer, _
                                       Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                       Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                       Optional ByVal DataVersion As Integer = 0) As Integer
        ' Sets LockFlg to value on the office's first-payment slip headers for the months ShoriKbn
        ' selects, stamping the user and time; the Integer from ExecDelete is returned.
        Dim paramCollection As New ParameterCollection

        Dim sql As New System.Text.StringBuilder
        'SQL文作成
        sql.Append("UPDATE T_NkyKyuyoMeisai ")
        sql.Append("     SET LockFlg = @LockFlg, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")

        '処理区分によってKey[月]の比較区分を追加
        Select Case ShoriKbn
            ' SHORIKBN_NIKAGETSU (same value as SHORIKBN_KAKOGETSU) covers every month before
            ' Tsuki; for example, Tsuki 6 covers 1 to 5. SHORIKBN_CURGETSU (same value as
            ' SHORIKBN_KAIJYO) covers Tsuki alone. Any other ShoriKbn, SHORIKBN_ZENGETSU included,
            ' adds no month condition, so all months of the office are updated.
            Case SHORIKBN_NIKAGETSU
                sql.Append("        	AND Tsuki < @Tsuki  ")
            Case SHORIKBN_CURGETSU
                sql.Append("        	AND Tsuki = @Tsuki  ")
        End Select

        sql.Append("        	AND Kai = 1 ")

        Dim sqlStr As String = sql.ToString

        'パラメータ設定
        paramCollection.Add("@JimushoID", JimushoID)
        paramCollection.Add("@NaibuID", NaibuID)
        paramCollection.Add("@Tsuki", Tsuki)
        paramCollection.Add("@UserID", UserID)
        paramCollection.Add("@LockFlg", value)

        '更新処理実行
        If con Is Nothing Then
            Return MyBase.ExecDelete(sqlStr, paramCollection, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sqlStr, paramCollection, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' テーブル定義取得用デリゲート
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet
        'DataSet作成
        Dim ds As New DataSet
        ' The only table this holder adds is T_Data. CaseSensitive makes string comparisons inside
        ' the DataSet, such as DataTable.Select filters, case-sensitive.
        ds.Tables.Add("T_Data") ' テーブルを追加
        ds.CaseSensitive = True

        Return ds
    End Function

    ''' <summary>
    ''' テーブル定義取得用デリゲート
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks></remarks>
    Private Function GeShainTableInfo() As DataSet
        'DataSet作成
        Dim dataSet As New Data.NkyShainInfoData
        ' This is the typed counterpart used by GetShainList, with the same case-sensitive
        ' setting.
        dataSet.CaseSensitive = True

        Return dataSet
    End Function

    ''' <summary>
    ''' 文字列から日付型に変換する
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvertString2Date(ByVal value As String) As Date
        ' The slashes go in from the right: inserting at 6 first leaves index 4 pointing at the
        ' same place. '20240325' becomes '202403/25', then '2024/03/25', which CDate parses using
        ' the current culture. value needs at least six characters.
        Return CDate(value.Insert(6, "/").Insert(4, "/"))
    End Function

    ''' <summary>
    ''' テーブル名をSQL識別子として囲む
    ''' </summary>
    ''' <param name="tableName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function QuoteTableName(ByVal tableName As String) As String
        ' Nothing comes back unchanged. Otherwise each ']' is doubled and the name wrapped in
        ' brackets, so a ']' inside the name stays part of the identifier; for example, 'T_A'
        ' gives '[T_A]' and 'A]B' gives '[A]]B]'.
        If tableName Is Nothing Then
            Return tableName
        End If
        Return "[" & tableName.Replace("]", "]]") & "]"
    End Function

    ''' <summary>
    ''' 社員給与支給日テーブル[Shikyubi]取得 SQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="gyomuYmd">業務処理年月日</param>
    ''' <param name="selectedTsuki">選択対象月</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function GetShainKyuyoShikyuubi( _
                ByVal jimushoID As String, _
                ByVal naibuID As Integer, _
                ByVal kanriID As Integer, _
                ByVal gyomuYmd As String, _
                ByVal selectedTsuki As Integer, _
                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                Optional ByVal dataVersion As Integer = 0) As Date
        ' Reads one employee's first-payment pay date for a month from the row valid on gyomuYmd.
        ' ISNULL substitutes 0 when a matching row has NULL Shikyubi. The scalar is unboxed with
        ' DirectCast, which accepts only a boxed Date, so any other returned type raises
        ' InvalidCastException.
        Dim paramCollection As New ParameterCollection
        Dim sql As New StringBuilder

        'SQL文作成
        sql.Append("SELECT ISNULL(Shikyubi, 0) ")
        sql.Append("  FROM M_NkyShainKyuyoShikyubi ")     '社員給与支給日マスタ
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("	    AND NaibuID = @NaibuID ")
        sql.Append("	    AND KanriID = @KanriID ")
        sql.Append("	    AND Tsuki = @SelectedTsuki ")
        sql.Append("	    AND Kai = 1 ")
        sql.Append("	    AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        'パラメータ設定
        paramCollection.Add("@JimushoID", jimushoID)
        paramCollection.Add("@NaibuID", naibuID)
        paramCollection.Add("@KanriID", kanriID)
        paramCollection.Add("@GyomuYmd", gyomuYmd)
        paramCollection.Add("@SelectedTsuki", selectedTsuki)

        'SQL実行
        If con Is Nothing Then
            Return DirectCast(MyBase.ExecScalar(sql.ToString(), paramCollection, dataVersion), Date)
        Else
            Return DirectCast(MyBase.ExecScalar(con, trans, sql.ToString(), paramCollection, dataVersion), Date)
        End If
    End Function

    ''' <summary>
    ''' 未登録明細情報テーブル削除処理 SQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="tableName"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function DeleteMitorokuMeisaiInfo(ByVal jimushoID As String, _
                                             ByVal naibuID As Integer, _
                                             ByVal tableName As String, _
                                             Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                             Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal dataVersion As Integer = 0) As Integer
        ' Removes the office's slip data not marked as made. In T_NkyKyuyoMeisai these are headers
        ' with MeisaiMakingKbn 0; in any other table, rows with no header under the same five key
        ' columns. Running this on the header table before each detail table also clears the
        ' details of removed headers, since NOT EXISTS then finds them without a header.
        Dim sql As New StringBuilder

        'SQL文作成
        sql.Append("DELETE FROM {0} ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        ' The name is compared exactly and case-sensitively, so only this spelling takes the
        ' header branch.
        If tableName.Equals("T_NkyKyuyoMeisai") Then
            sql.Append("   AND MeisaiMakingKbn = 0 ")
        Else
            ' {0} serves both as the delete target and as the correlation name inside the
            ' subquery, so every placeholder receives the same bracketed name. The subquery
            ' matches on all five key columns.
            sql.Append("   AND NOT EXISTS ")
            sql.Append("       (SELECT 'x' ")
            sql.Append("          FROM T_NkyKyuyoMeisai ")
            sql.Append("         WHERE {0}.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
            sql.Append("           AND {0}.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
            sql.Append("           AND {0}.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
            sql.Append("           AND {0}.Kai = T_NkyKyuyoMeisai.Kai ")
            sql.Append("           AND {0}.KanriID = T_NkyKyuyoMeisai.KanriID) ")
        End If

        'パラメータ設定
        Dim paramCollection As New ParameterCollection
        paramCollection.Add("@JimushoID", jimushoID)
        paramCollection.Add("@NaibuID", naibuID)

        'SQL実行
        If con Is Nothing Then
            ' String.Format fills each {0} with QuoteTableName(tableName) just before execution,
            ' so any literal brace added to this SQL would need doubling.
            Return MyBase.ExecDelete(String.Format(sql.ToString(), QuoteTableName(tableName)), paramCollection, dataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, String.Format(sql.ToString(), QuoteTableName(tableName)), paramCollection, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与支給日テーブル[InputFlg]更新処理 SQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="userID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function UpdateInputFlg(ByVal jimushoID As String, _
                                ByVal naibuID As Integer, _
                                ByVal userID As String, _
                                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal dataVersion As Integer = 0) As Integer
        ' Resets InputFlg to 0 on the office's pay-date master rows (ShikyuKbnID 0, Kai 1) that no
        ' slip header covers. A header covers a row when Tsuki and Kai match and its Shikyubi
        ' falls within the row's StartYmd..EndYmd. KanriID is not checked, so one employee's
        ' header is enough to leave a row's flag alone.
        Dim sql As New StringBuilder

        'SQL文作成
        sql.Append("UPDATE M_NkyKyuyoShikyubi ")
        sql.Append("   SET InputFlg = 0 ")
        sql.Append("     , LastUpdateUserID = @UserID ")
        sql.Append("     , LastUpdateTime = GETDATE() ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        sql.Append("   AND ShikyuKbnID = 0 ")
        ' Month 1 rows are left untouched by this reset.
        sql.Append("   AND 1 < Tsuki ")
        sql.Append("   AND Kai = 1 ")
        sql.Append("   AND NOT EXISTS ")
        sql.Append("      (SELECT 'x' ")
        sql.Append("         FROM T_NkyKyuyoMeisai ")
        sql.Append("        WHERE M_NkyKyuyoShikyubi.JimushoID = T_NkyKyuyoMeisai.JimushoID ")
        sql.Append("          AND M_NkyKyuyoShikyubi.NaibuID = T_NkyKyuyoMeisai.NaibuID ")
        sql.Append("          AND M_NkyKyuyoShikyubi.Tsuki = T_NkyKyuyoMeisai.Tsuki ")
        sql.Append("          AND M_NkyKyuyoShikyubi.Kai = T_NkyKyuyoMeisai.Kai ")
        ' Style 112 renders the header's Shikyubi as yyyymmdd text, for example '20240325', before
        ' it is compared with the row's StartYmd and EndYmd.
        sql.Append("          AND CONVERT(char(8), T_NkyKyuyoMeisai.Shikyubi, 112) BETWEEN M_NkyKyuyoShikyubi.StartYmd AND M_NkyKyuyoShikyubi.EndYmd) ")

        'パラメータ設定
        Dim paramCollection As New ParameterCollection
        paramCollection.Add("@JimushoID", jimushoID)
        paramCollection.Add("@NaibuID", naibuID)
        paramCollection.Add("@UserID", userID)

        'SQL実行
        If con Is Nothing Then
            Return MyBase.ExecUpdate(sql.ToString(), paramCollection, dataVersion)
        Else
            Return MyBase.ExecUpdate(con, trans, sql.ToString(), paramCollection, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 登録済みの給与明細データ件数を取得 SQL
    ''' </summary>
    ''' <param name="jimushoID"></param>
    ''' <param name="naibuID"></param>
    ''' <param name="tsuki"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function GetTorokuMeisaiCount(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal tsuki As Integer, _
                                         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal dataVersion As Integer = 0) As DataSet
        ' Counts the month's first-payment headers marked MeisaiMakingKbn 1, the flag that
        ' DeleteMitorokuMeisaiInfo spares and that keeps retired employees listed. The count is
        ' the single value of a one-row result.
        Dim paramCollection As New ParameterCollection       'パラメータコレクション
        Dim sql As New StringBuilder

        'SQL文作成
        sql.Append("SELECT COUNT(*) FROM T_NkyKyuyoMeisai ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        sql.Append("   AND NaibuID = @NaibuID ")
        sql.Append("   AND Tsuki = @Tsuki ")
        sql.Append("   AND Kai = 1 ")
        sql.Append("   AND MeisaiMakingKbn = 1 ")

        Dim sqlStr As String = sql.ToString

        'パラメータ設定
        paramCollection.Add("@JimushoID", jimushoID)
        paramCollection.Add("@NaibuID", naibuID)
        paramCollection.Add("@Tsuki", tsuki)

        'SQL実行
        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlStr, paramCollection, _
            AddressOf Me.GeDBTableInfo, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlStr, paramCollection, _
            AddressOf Me.GeDBTableInfo, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 社員給与支給日テーブル[Genzeigaku]の更新 SQL
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="userID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Historyは以下のように記述する
    ''' <history>
    ''' </history>
    ''' </remarks>
    Public Function UpdateGenzeigaku(ByVal JimushoID As String, _
                                      ByVal NaibuID As Integer, _
                                      ByVal userID As String, _
                                      ByVal Tsuki As Integer, _
                                      ByVal KanriID As Integer, _
                                      Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                      Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer
        ' Writes NULL into Genzeigaku on one employee's first-payment pay-date row for a month and
        ' stamps the user and time. The method takes no amount, so NULL is the only value it can
        ' set; the Integer from ExecUpdate is returned.
        Dim paramCollection As New ParameterCollection

        Dim sql As New System.Text.StringBuilder
        'SQL文作成
        sql.Append("UPDATE M_NkyShainKyuyoShikyubi ")
        sql.Append("     SET Genzeigaku = @Genzeigaku, ")
        sql.Append("         LastUpdateUserID = @UserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID  ")
        sql.Append("        	AND NaibuID = @NaibuID  ")
        sql.Append("        	AND Kai = 1 ")
        sql.Append("        	AND Tsuki = @Tsuki  ")
        sql.Append("        	AND KanriID = @KanriID ")

        Dim sqlStr As String = sql.ToString

        'パラメータ設定
        paramCollection.Add("@Genzeigaku", DBNull.Value)
        paramCollection.Add("@UserID", userID)
        paramCollection.Add("@JimushoID", JimushoID)
        paramCollection.Add("@NaibuID", NaibuID)
        paramCollection.Add("@Tsuki", Tsuki)
        paramCollection.Add("@KanriID", KanriID)

        '更新処理実行
        If con Is Nothing Then
            Return MyBase.ExecUpdate(sqlStr, paramCollection, DataVersion)
        Else
            Return MyBase.ExecUpdate(con, trans, sqlStr, paramCollection, DataVersion)
        End If

    End Function
End Class

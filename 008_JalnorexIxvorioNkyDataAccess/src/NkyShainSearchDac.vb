' Builds and runs parameterized SQL queries that list the employees of one JimushoID and NaibuID
' whose employee-master row is valid on a business date, each search tailored to a different
' payroll, bonus, social-insurance or withholding screen. Every public Select method appends its
' SQL to a StringBuilder, adds optional department-range and screen-specific conditions, and fills
' a ParameterCollection. It then calls the inherited ExecSelect, either without a connection or
' with the caller's connection and transaction, passing the address of a private function that
' returns a DataSet holding a table named ShainInfoDataTbl. The same tests decide both which
' placeholders are appended and which parameters are added, so the two must be changed together.
' Results are sorted by department code, then employee code.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 健康保険給付支払処理Form用DAC
''' </summary>
''' <remarks></remarks>
''' <history>
''' 新規作成　2011/06/21
''' </history>
<ClassVersion("11.3.0")> _
Public Class NkyShainSearchDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>選択値「文字列：1」</summary>
    Private Const STR_ONE As String = "1" '文字列:1
    ''' <summary>選択値「文字列：2」</summary>
    Private Const STR_TWO As String = "2" '文字列：2

    ''' <summary>
    ''' 事前準備時社員一覧
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="taisyoSyainKbn">対象社員区分</param>
    ''' <param name="bukaCodeFrom">部門コード（開始）</param>
    ''' <param name="bukaCodeTo">部門コード（終了）</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <returns>調査結果の会社社員情報データセット</returns>
    ''' <history>
    ''' 新規作成　2011/06/17
    ''' </history>
    Public Function SelectShainInfoJizen(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal taisyoSyainKbn As String, _
                                         ByVal bukaCodeFrom As String, _
                                         ByVal bukaCodeTo As String, _
                                         ByVal gyomuDate As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0 _
                                         ) _
                                     As DataSet
        ' Collects a value for each @ placeholder appended below; the names here must match the
        ' SQL text exactly, and a placeholder without a value, or a value without a placeholder,
        ' only shows up when the query runs.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        ' Returns the shared column list plus TaishokuYmd. Shikyubi comes from the per-employee
        ' pay-date table D, so it is NULL whenever no D row matches.
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi, ")
        sql.Append("       A.TaishokuYmd ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '部門マスタ
        sql.Append("  LEFT JOIN M_NkyBuka AS B ")
        ' B is a left join, so an employee whose BukaCode has no department row valid on
        ' @GyomuDate is still listed, with BukaName NULL.
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        ' StartYmd and EndYmd bound each master row's validity. BETWEEN is inclusive at both ends,
        ' so a row whose EndYmd equals the business date still counts.
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        '給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS C ")
        ' C selects the company pay-date row for payment Kai 1 with ShikyuKbnID 0 and InputFlg '1'
        ' valid on the business date, and only for the largest Tsuki among such rows.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("        AND C.Kai = 1 ")
        sql.Append("        AND C.InputFlg = '1' ")
        sql.Append("        AND C.ShikyuKbnID = 0 ")
        ' The subquery filters on @JimushoID and @NaibuID rather than on A's columns, and the
        ' WHERE clause pins A to those same values, so it yields the latest month for this office.
        ' If no row qualifies, MAX returns NULL, the equality is never true, and C stays NULL for
        ' every employee.
        sql.Append("        AND C.Tsuki = (SELECT MAX(Tsuki) FROM M_NkyKyuyoShikyubi ")
        sql.Append("                       WHERE JimushoID = @JimushoID ")
        sql.Append("                       AND NaibuID = @NaibuID ")
        sql.Append("                       AND ShikyuKbnID = 0 ")
        sql.Append("                       AND Kai = 1 ")
        sql.Append("                       AND InputFlg = '1' ")
        sql.Append("                       AND @GyomuDate BETWEEN StartYmd AND EndYmd) ")
        '社員給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        ' D is the employee's own pay-date row for the month C found. When C matched nothing,
        ' C.Tsuki is NULL, D cannot match, and Shikyubi comes back NULL.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND C.Tsuki = D.Tsuki ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Kai = 1 ")
        ' Only employee-master rows valid on the business date are listed. The joins above are all
        ' left joins, so they add columns without removing any employee row.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("        AND A.NaibuID = @NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' Both bounds are present, so the range is inclusive. For example, From '100' and
                ' To '200' keep departments 100 and 200 themselves.
                sql.Append(" AND A.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                ' A start bound without an end bound leaves the upper side open. A bound counts as
                ' absent when it is Nothing or NStr of it equals String.Empty.
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' An end bound alone limits only the upper side. When both bounds are absent, no
                ' department condition is added and every department is listed.
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '対象社員区分
        '対象社員区分＝1
        If STR_ONE.Equals(NStr(taisyoSyainKbn)) Then
            ' taisyoSyainKbn '1' keeps ShainStatus '1', and '2' keeps ShainStatus '3'. For any
            ' value where NStr gives neither '1' nor '2', no status condition is added and all
            ' statuses are listed.
            sql.Append(" AND A.ShainStatus = '1' ")
        ElseIf STR_TWO.Equals(NStr(taisyoSyainKbn)) Then
            sql.Append(" AND A.ShainStatus = '3' ")
        End If

        'ソート順
        sql.Append(" ORDER BY A.BukaCode, ")
        sql.Append("          A.ShainCode ")

        ' The SQL text is final here. The parameters are added afterwards, and the department
        ' values only under the same non-empty tests that decided whether their placeholders were
        ' written.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Without a connection, the overload that takes none is used. Otherwise the caller's
            ' connection and transaction are passed through as given, even when trans is Nothing.
            ' In both cases GetShainInfoListJizen supplies the DataSet and DataVersion is
            ' forwarded unchanged.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListJizen, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListJizen, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する(雇用者一覧)
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="taisyoSyainKbn">対象社員区分</param>
    ''' <param name="bukaCodeFrom">部門コード（開始）</param>
    ''' <param name="bukaCodeTo">部門コード（終了）</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <returns>調査結果の会社社員情報データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/06/22
    ''' </history>
    Public Function SelectShainInfoJizenKoyo(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal taisyoSyainKbn As String, _
                                         ByVal bukaCodeFrom As String, _
                                         ByVal bukaCodeTo As String, _
                                         ByVal gyomuDate As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0 _
                                         ) _
                                     As DataSet
        ' Lists the same employees as SelectShainInfoJizen, narrowed to those with an
        ' enrolment-history row of HokenShubetsu 5 and HihokenshaKbn '1'; TaishokuYmd is not
        ' returned.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        ' Column list without TaishokuYmd. The joins to B, C and D repeat those of
        ' SelectShainInfoJizen, so the Shikyubi logic is the same.
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '部門マスタ
        sql.Append("  LEFT JOIN M_NkyBuka AS B ")
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        '給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS C ")
        ' Same latest-month company pay-date selection as in SelectShainInfoJizen. When no
        ' qualifying row exists, C and therefore D stay NULL.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("        AND C.Kai = 1 ")
        sql.Append("        AND C.InputFlg = '1' ")
        sql.Append("        AND C.ShikyuKbnID = 0 ")
        ' MAX(Tsuki) is evaluated with the parameter values rather than per employee, so every
        ' employee is matched against the same month.
        sql.Append("        AND C.Tsuki = (SELECT MAX(Tsuki) FROM M_NkyKyuyoShikyubi ")
        sql.Append("                       WHERE JimushoID = @JimushoID ")
        sql.Append("                       AND NaibuID = @NaibuID ")
        sql.Append("                       AND ShikyuKbnID = 0 ")
        sql.Append("                       AND Kai = 1 ")
        sql.Append("                       AND InputFlg = '1' ")
        sql.Append("                       AND @GyomuDate BETWEEN StartYmd AND EndYmd) ")
        '社員給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        ' D follows C.Tsuki, so Shikyubi is the employee's pay date in the latest month selected
        ' for the office.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND C.Tsuki = D.Tsuki ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Kai = 1 ")
        '社員雇用履歴マスタ
        sql.Append("  LEFT JOIN M_NkyShainKanyuRireki AS E ")
        ' E is the M_NkyShainKanyuRireki row with HokenShubetsu 5 valid on the business date for
        ' this employee.
        sql.Append("	ON A.JimushoID = E.JimushoID ")
        sql.Append("        AND A.NaibuID = E.NaibuID ")
        sql.Append("        AND A.KanriID = E.KanriID ")
        sql.Append("        AND E.HokenShubetsu = 5 ")
        sql.Append("        AND @GyomuDate BETWEEN E.StartYmd AND E.EndYmd ")
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("        AND A.NaibuID = @NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        ' Although E is a left join, this WHERE test drops every employee without a matching E
        ' row, because E.HihokenshaKbn is NULL then and NULL = '1' is not true. Only employees
        ' whose valid HokenShubetsu 5 row has HihokenshaKbn '1' remain.
        sql.Append("        AND E.HihokenshaKbn = '1' ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' Department range on A.BukaCode, built exactly as in SelectShainInfoJizen.
                sql.Append(" AND A.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '対象社員区分
        '対象社員区分＝1
        If STR_ONE.Equals(NStr(taisyoSyainKbn)) Then
            ' Same status mapping as SelectShainInfoJizen: '1' keeps status '1', '2' keeps status
            ' '3', and anything else adds no filter.
            sql.Append(" AND A.ShainStatus = '1' ")
        ElseIf STR_TWO.Equals(NStr(taisyoSyainKbn)) Then
            sql.Append(" AND A.ShainStatus = '3' ")
        End If

        'ソート順
        sql.Append(" ORDER BY A.BukaCode, ")
        sql.Append("          A.ShainCode ")

        ' The parameters mirror the placeholders. No extra parameter is needed for E, because
        ' HokenShubetsu and HihokenshaKbn are literals in the text.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Reuses GetShainInfoListJizen, so the result table has the same name,
            ' ShainInfoDataTbl, as in the other searches.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListJizen, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListJizen, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/06/17
    ''' </history>
    Private Function GetShainInfoListJizen() As DataSet

        ' Each call returns a new DataSet with one table named ShainInfoDataTbl and no columns
        ' defined here. It is passed by address, not called, from the Select methods, so no
        ' DataSet is shared between searches.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds

    End Function

    ''' <summary>
    ''' 給与明細印刷処理Form用検索
    ''' </summary>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="jigyoStartYmd">事業開始年月</param>
    ''' <returns>社員一覧データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/01
    ''' </history>
    Public Function SelectShainInfoKyuyoMeisai(ByVal gyomuDate As String, _
                                           ByVal jimushoID As String, _
                                           ByVal naibuID As Integer, _
                                           ByVal bukaCodeFrom As String, _
                                           ByVal bukaCodeTo As String, _
                                           ByVal tsuki As Integer, _
                                           ByVal jigyoStartYmd As String, _
                                           Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0 _
                                           ) _
                                       As DataSet
        ' Lists employees for the pay month tsuki given by the caller. Unlike the Jizen searches,
        ' it adds rules on hire month against the company pay date and a retirement-timing rule
        ' that depends on the base-info table F and on the month's pay-detail row E.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        '社員情報取得SQL
        sql.Append("SELECT A.KanriID, ")
        ' Same eight-column list as the other searches. Shikyubi is the employee's pay date for
        ' @Tsuki from D.
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '部門マスタ
        sql.Append("  LEFT JOIN M_NkyBuka AS B ")
        ' Department name valid on the business date; it is NULL when the department has no such
        ' row.
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        '給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS C ")
        ' C is joined here only on office and business date. Its ShikyuKbnID, Tsuki and Kai
        ' conditions are appended to the WHERE clause further down, so an employee without a
        ' matching C row is dropped, as with an inner join.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        '社員給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        ' D is the employee's own pay-date row for the caller's month @Tsuki and Kai 1.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki =  @Tsuki ")
        sql.Append("        AND D.Kai = 1 ")
        '給与明細テーブル
        sql.Append("  LEFT JOIN T_NkyKyuyoMeisai AS E ")
        ' E is the pay-detail row for @Tsuki and Kai 1, with no business-date condition. Only its
        ' MeisaiMakingKbn is used, as an override in the retirement rule.
        sql.Append("	ON A.JimushoID = E.JimushoID ")
        sql.Append("        AND A.NaibuID = E.NaibuID ")
        sql.Append("        AND A.KanriID = E.KanriID ")
        sql.Append("        AND E.Tsuki =  @Tsuki ")
        sql.Append("        AND E.Kai = 1 ")
        '基本情報テーブル
        sql.Append("  LEFT JOIN M_NkyBasicInfo AS F")
        ' F is the base-info row valid on the business date and provides KyuyoShimebi and
        ' KyuyoShiharaiKbn for the retirement rule. The tab at the start of this fragment is the
        ' only separator between the alias F and ON, so it must stay.
        sql.Append("	ON A.JimushoID = F.JimushoID ")
        sql.Append("        AND A.NaibuID = F.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN F.StartYmd AND F.EndYmd ")
        ' Employee-master rows valid on the business date for this office.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' Department range on A.BukaCode, built the same way as in the other searches.
                sql.Append(" AND A.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '月
        sql.Append("   AND C.ShikyuKbnID = 0 ")
        ' Together with ShikyuKbnID 0 and Kai 1, this selects the company pay date of the
        ' requested month. If no such row is valid on the business date, the query returns no rows
        ' at all.
        sql.Append("   AND C.Tsuki = @Tsuki ")
        sql.Append("   AND C.Kai = 1 ")

        'ステータス
        sql.Append("   AND (A.ShainStatus = '1' ")
        '条件式：「社員情報マスタ.社員情報状態区分」=3 の時
        sql.Append("      OR (A.ShainStatus = '3' ")
        '「社員情報マスタ.入社年月」が存在しない
        '「社員情報マスタ.入社年月」の年月が「給与支給日マスタ.支給日」の年月以下
        sql.Append("          AND (A.NyushaYmd IS NULL ")
        ' CONVERT style 112 gives yyyymmdd, so the first six characters are yyyymm and a string
        ' comparison orders months correctly. A status-'3' employee hired in month M passes
        ' against a pay date in M or later. Status '1' is kept without this test, and any other
        ' status is excluded.
        sql.Append("              OR Substring(CONVERT(varchar(100), A.NyushaYmd, 112), 1, 6) <= ")
        sql.Append("                 Substring(CONVERT(varchar(100), C.Shikyubi, 112), 1, 6)))) ")

        'タイミング
        sql.Append("   AND (A.TaishokuYmd IS NULL ")
        '対象月が「社員情報マスタ.退職日」の月の翌々月以下
        sql.Append("       OR @SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 1 , 0), 112), 6) ")
        ' DATEADD(mm, DATEDIFF(mm,0,d)+n, 0) is the first day of the nth month after the
        ' retirement month. Style 112 and LEFT 6 reduce it to yyyymm, which is compared as a
        ' string with @SelectedTsuki. The +1 branch just above keeps a retiree through the next
        ' month whatever F holds; this branch reaches the second month when KyuyoShiharaiKbn is
        ' '1'.
        sql.Append("       OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("       AND F.KyuyoShiharaiKbn = '1' )")
        ' Reaches the second month for KyuyoShiharaiKbn '0', but only when the retirement day is
        ' later than KyuyoShimebi. If F has no valid row, its columns are NULL and every
        ' F-dependent branch is false.
        sql.Append("       OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) ")
        sql.Append("       AND F.KyuyoShimebi < DATEPART(dd, A.TaishokuYmd)  AND F.KyuyoShiharaiKbn = '0' )")
        ' Reaches the third month for KyuyoShiharaiKbn '1' when the retirement day is later than
        ' KyuyoShimebi. Example: retirement on day 25 of month 6, KyuyoShimebi 20,
        ' KyuyoShiharaiKbn '1', so the employee is listed through month 9; with KyuyoShimebi 25,
        ' only through month 8. MeisaiMakingKbn 1 on E keeps the employee regardless of the
        ' retirement date.
        sql.Append("	      OR (@SelectedTsuki <= LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 3 , 0), 112), 6)  ")
        sql.Append("       AND F.KyuyoShimebi < DATEPART(dd, A.TaishokuYmd)  AND F.KyuyoShiharaiKbn = '1' )")
        '次月繰越区分 次月繰越有を選択した場合
        '給与計算チェックをはずし、伝票データ印刷処理が実行可能であること
        sql.Append("       OR E.MeisaiMakingKbn = 1) ")

        'ソート順
        sql.Append(" ORDER BY A.BukaCode, ")
        sql.Append("          A.ShainCode ")

        ' After this, @SelectedTsuki is built from the first four characters of jigyoStartYmd and
        ' tsuki padded to two digits; a year 'YYYY' and tsuki 4 give 'YYYY04'. The year always
        ' comes from jigyoStartYmd. Substring throws if jigyoStartYmd is shorter than four
        ' characters, and tsuki gets no range check here.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        '月
        params.Add("@Tsuki", tsuki)

        'タイミング
        params.Add("@SelectedTsuki", jigyoStartYmd.Substring(0, 4) + String.Format("{0:00}", tsuki))

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Passes GetShainInfoListKyuyoMeisai as the DataSet factory, which gives the same
            ' table name as the other searches.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListKyuyoMeisai, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListKyuyoMeisai, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/01
    ''' </history>
    Private Function GetShainInfoListKyuyoMeisai() As DataSet

        ' Returns a new DataSet with a single table named ShainInfoDataTbl and no columns defined
        ' here.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds

    End Function

    ''' <summary>
    ''' 給与明細書印刷処理Form用検索
    ''' </summary>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="tsuki">月</param>
    ''' <returns>社員一覧データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/23
    ''' </history>
    Public Function SelectShainInfoKyuyoPrint(ByVal gyomuDate As String, _
                                              ByVal jimushoID As String, _
                                              ByVal naibuID As Integer, _
                                              ByVal bukaCodeFrom As String, _
                                              ByVal bukaCodeTo As String, _
                                              ByVal tsuki As Integer, _
                                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0 _
                                              ) _
                                          As DataSet

        ' Lists only employees that already have a pay-detail row for month tsuki and Kai 1. The
        ' department name, the department filter and the department sort come from that row rather
        ' than from the employee master.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        '社員情報取得SQL
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        ' BukaName is read from the pay-detail row C, unlike the searches that join the department
        ' master.
        sql.Append("       C.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '給与明細テーブル
        sql.Append("  INNER JOIN T_NkyKyuyoMeisai AS C ")
        ' This inner join matches every pay-detail row of the employee. The Tsuki and Kai
        ' conditions in the WHERE clause below narrow it to @Tsuki and Kai 1, and an employee
        ' without such a row is not listed.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND A.KanriID = C.KanriID ")
        '社員給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        ' D supplies the employee's pay date for @Tsuki, Kai 1; it is NULL when no row is valid on
        ' the business date.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki =  @Tsuki ")
        sql.Append("        AND D.Kai = 1 ")
        ' Only employee-master rows valid on the business date; C has no date condition of its
        ' own.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' The range applies to C.BukaCode, the department recorded on the pay detail,
                ' while the returned BukaCode column is A's.
                sql.Append(" AND C.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                ' Start bound only: every C.BukaCode from the start value upward.
                sql.Append(" AND C.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' End bound only. With neither bound, every department is kept.
                sql.Append(" AND C.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '月
        sql.Append("   AND C.Tsuki = @Tsuki ")
        ' Kai 1 and the caller's month are applied to C here, in the WHERE clause, which has the
        ' same effect as placing them in the inner join's ON clause.
        sql.Append("   AND C.Kai = 1 ")

        'ソート順
        sql.Append(" ORDER BY C.BukaCode, ")
        ' The sort uses the pay-detail department, the same column that the range filter uses.
        sql.Append("          A.ShainCode ")

        ' Only @Tsuki is needed for the month; there are no timing or status rules here, so
        ' retirement date and status do not filter this list.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        '月
        params.Add("@Tsuki", tsuki)

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Passes GetShainInfoListKyuyoPrint, which returns a DataSet of the same shape as the
            ' other factories.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListKyuyoPrint, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListKyuyoPrint, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/23
    ''' </history>
    Private Function GetShainInfoListKyuyoPrint() As DataSet

        ' Returns a new DataSet with one table named ShainInfoDataTbl.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds
    End Function

    ''' <summary>
    ''' 賞与明細入力処理Form用検索
    ''' </summary>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="kai">回 </param>
    ''' <returns>社員一覧データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/14
    ''' </history>
    Public Function SelectShainInfoSyoyoMeisai(ByVal gyomuDate As String, _
                                               ByVal jimushoID As String, _
                                               ByVal naibuID As Integer, _
                                               ByVal bukaCodeFrom As String, _
                                               ByVal bukaCodeTo As String, _
                                               ByVal kai As Integer, _
                                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                               Optional ByVal DataVersion As Integer = 0 _
                                               ) _
                                          As DataSet
        ' Bonus counterpart of SelectShainInfoKyuyoMeisai. The caller's kai picks the bonus
        ' payment, Tsuki is fixed at 0 in every bonus table, and the retirement rule compares
        ' months directly with the bonus pay date instead of using base-info settings.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        '社員情報取得SQL
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        ' Department name from the department master valid on the business date.
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '部門マスタ
        sql.Append("  LEFT JOIN M_NkyBuka AS B ")
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        '賞与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShoyoShikyubi AS C ")
        ' C is the bonus pay-date master joined only on office and date. Its ShikyuKbnID, Tsuki
        ' and Kai conditions sit in the WHERE clause below, so an employee without a matching C
        ' row is dropped.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        '社員賞与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainShoyoShikyubi AS D ")
        ' D is the employee's bonus pay-date row for payment @Kai; Tsuki 0 is the value these
        ' bonus rows are matched on.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki = 0 ")
        sql.Append("        AND D.Kai = @Kai ")
        '賞与明細テーブル
        sql.Append("  LEFT JOIN T_NkyShoyoMeisai AS E ")
        ' E is the bonus-detail row for payment @Kai, used only for the MeisaiMakingKbn override
        ' in the retirement rule.
        sql.Append("	ON A.JimushoID = E.JimushoID ")
        sql.Append("        AND A.NaibuID = E.NaibuID ")
        sql.Append("        AND A.KanriID = E.KanriID ")
        sql.Append("        AND E.Tsuki =  0 ")
        sql.Append("        AND E.Kai = @Kai ")
        ' Employee-master rows valid on the business date for this office.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' Department range on A.BukaCode, built the same way as in the other searches.
                sql.Append(" AND A.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '月
        sql.Append("   AND C.ShikyuKbnID = '0' ")
        sql.Append("   AND C.Tsuki = '0' ")
        ' Selects the company bonus pay date for payment @Kai. Without a matching row valid on the
        ' business date, the query returns nothing.
        sql.Append("   AND C.Kai = @Kai ")

        'ステータス
        sql.Append("   AND (A.ShainStatus = '1' ")
        '条件式：「社員情報マスタ.社員情報状態区分」=3 の時
        sql.Append("      OR (A.ShainStatus = '3' ")
        '「社員情報マスタ.入社年月」が存在しない
        '「社員情報マスタ.入社年月」の年月が「賞与支給日マスタ.支給日」の年月以下
        sql.Append("          AND (A.NyushaYmd IS NULL ")
        ' Same hire-month rule as the pay-slip search, but against the bonus pay date. Status '1'
        ' always passes; status '3' passes when there is no hire date or the hire month is not
        ' after the bonus pay month.
        sql.Append("              OR Substring(CONVERT(varchar(100), A.NyushaYmd, 112), 1, 6) <= ")
        sql.Append("                 Substring(CONVERT(varchar(100), C.Shikyubi, 112), 1, 6)))) ")

        'タイミング
        sql.Append("   AND (A.TaishokuYmd IS NULL ")
        '対象月単位で比較
        '対象月が退職月の翌々月以下である。
        sql.Append("       OR Substring(CONVERT(varchar(100), dateadd(m, 2, A.TaishokuYmd), 112), 1, 6) >= ")
        ' Keeps a retiree while the retirement month plus two is not earlier than the bonus pay
        ' month. Example: retirement in month 6 gives month 8, so a bonus paid in month 8 keeps
        ' the employee and one in month 9 does not. DATEADD on the full date can only change the
        ' day, never this month arithmetic.
        sql.Append("          Substring(CONVERT(varchar(100), C.Shikyubi, 112), 1, 6) ")
        '次月繰越区分 次月繰越有を選択した場合
        '給与計算チェックをはずし、伝票データ印刷処理が実行可能であること
        sql.Append("       OR E.MeisaiMakingKbn = 1) ")

        'ソート順
        sql.Append(" ORDER BY A.BukaCode, ")
        sql.Append("          A.ShainCode ")

        ' The parameters mirror the placeholders. @Kai is used by C, D and E alike, so all three
        ' refer to the same bonus payment.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        '回
        params.Add("@Kai", kai)

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Passes GetShainInfoListSyoyoMeisai as the DataSet factory.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListSyoyoMeisai, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListSyoyoMeisai, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 一覧処理一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/14
    ''' </history>
    Private Function GetShainInfoListSyoyoMeisai() As DataSet

        ' Returns a new DataSet with one table named ShainInfoDataTbl.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds

    End Function

    ''' <summary>
    ''' 賞与明細書印刷処理Form用検索
    ''' </summary>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="kai">回</param>
    ''' <returns>社員一覧データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/23
    ''' </history>
    Public Function SelectShainInfoSyoyoPrint(ByVal gyomuDate As String, _
                                              ByVal jimushoID As String, _
                                              ByVal naibuID As Integer, _
                                              ByVal bukaCodeFrom As String, _
                                              ByVal bukaCodeTo As String, _
                                              ByVal kai As Integer, _
                                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                               Optional ByVal DataVersion As Integer = 0 _
                                               ) _
                                          As DataSet
        ' Lists only employees with a bonus-detail row for payment kai and Tsuki 0. The department
        ' name, filter and sort come from that detail row.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        '社員情報取得SQL
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        ' BukaName from the bonus-detail row C, not from the department master.
        sql.Append("       C.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '賞与明細テーブル
        sql.Append("  INNER JOIN T_NkyShoyoMeisai AS C ")
        ' Inner join on office, internal ID and employee only. The WHERE clause then keeps the
        ' rows for Tsuki 0 and @Kai, so an employee without such a row is not listed.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND A.KanriID = C.KanriID ")
        '賞与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainShoyoShikyubi AS D ")
        ' D supplies the employee's bonus pay date for @Kai; it is NULL when no row is valid on
        ' the business date.
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Tsuki = 0 ")
        sql.Append("        AND D.Kai = @Kai ")
        ' Employee-master rows valid on the business date; C has no date condition.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' The range applies to C.BukaCode from the bonus detail, while the returned
                ' BukaCode column is A's.
                sql.Append(" AND C.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                ' Start bound only: every C.BukaCode from the start value upward.
                sql.Append(" AND C.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' End bound only. With neither bound, every department is kept.
                sql.Append(" AND C.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '月
        sql.Append("   AND C.Tsuki = 0 ")
        ' Payment number and Tsuki 0 on the bonus detail; together with the inner join, these
        ' decide who is listed.
        sql.Append("   AND C.Kai = @Kai ")

        'ソート順
        sql.Append(" ORDER BY C.BukaCode, ")
        ' The sort uses the same C.BukaCode that the range filter uses.
        sql.Append("          A.ShainCode ")

        ' Only @Kai is added besides the common parameters; no status or retirement rule applies
        ' in this search.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        '回
        params.Add("@Kai", kai)

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Passes GetShainInfoListSyoyoPrint as the DataSet factory.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListSyoyoPrint, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListSyoyoPrint, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/23
    ''' </history>
    Private Function GetShainInfoListSyoyoPrint() As DataSet

        ' Returns a new DataSet with one table named ShainInfoDataTbl.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds

    End Function


    ''' <summary>
    ''' 社会保険検索処理Form用検索
    ''' </summary>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="bukaCodeFrom">部門コードFrom</param>
    ''' <param name="bukaCodeTo">部門コードTo</param>
    ''' <param name="santeiKaishiYm">算定開始年月</param>
    ''' <returns>社員一覧データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/06/30
    ''' </history>
    Public Function SelectShainInfoSyakaiHokenDac(ByVal gyomuDate As String, _
                                         ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal bukaCodeFrom As String, _
                                         ByVal bukaCodeTo As String, _
                                         ByVal santeiKaishiYm As Integer, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0 _
                                         ) _
                                     As DataSet
        ' Lists employees with a social-insurance calculation row for santeiKaishiYm. The
        ' department name and range come from that row, and Shikyubi uses the same latest-month
        ' pay-date lookup as the Jizen searches.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        '社員情報取得SQL
        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        ' BukaName from the T_NkyShahoSantei row C.
        sql.Append("       C.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        sql.Append("       D.Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '社保算定テーブル
        sql.Append("  INNER JOIN T_NkyShahoSantei AS C ")
        ' This inner join links each employee to their calculation rows. The WHERE clause keeps
        ' those whose SanteiKaishiYm equals @SanteiKaishiYm, and an employee without one is not
        ' listed.
        sql.Append("	ON A.JimushoID = C.JimushoID ")
        sql.Append("        AND A.NaibuID = C.NaibuID ")
        sql.Append("        AND A.KanriID = C.KanriID ")
        '給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS B ")
        ' B is the company pay-date master in this method, not the department master, with the
        ' same Kai 1, InputFlg '1' and ShikyuKbnID 0 conditions as in SelectShainInfoJizen.
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        sql.Append("        AND B.Kai = 1 ")
        sql.Append("        AND B.InputFlg = '1' ")
        sql.Append("        AND B.ShikyuKbnID = 0 ")
        ' Latest month among qualifying rows for the office. When none exists, MAX yields NULL, B
        ' never matches, and Shikyubi ends up NULL for everyone.
        sql.Append("        AND B.Tsuki = (SELECT MAX(Tsuki) FROM M_NkyKyuyoShikyubi ")
        sql.Append("                       WHERE JimushoID = @JimushoID ")
        sql.Append("                       AND NaibuID = @NaibuID ")
        sql.Append("                       AND ShikyuKbnID = 0 ")
        sql.Append("                       AND Kai = 1 ")
        sql.Append("                       AND InputFlg = '1' ")
        sql.Append("                       AND @GyomuDate BETWEEN StartYmd AND EndYmd) ")
        '社員給与支給日マスタ
        sql.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
        sql.Append("	ON A.JimushoID = D.JimushoID ")
        sql.Append("        AND A.NaibuID = D.NaibuID ")
        sql.Append("        AND A.KanriID = D.KanriID ")
        ' D is tied to the month chosen for B, so Shikyubi is the employee's pay date in that
        ' latest month.
        sql.Append("        AND B.Tsuki = D.Tsuki ")
        sql.Append("        AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append("        AND D.Kai = 1 ")
        ' Employee-master rows valid on the business date for this office.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("   AND A.NaibuID = @NaibuID ")
        sql.Append("   AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' The range applies to C.BukaCode from the calculation row, while the returned
                ' BukaCode column is A's.
                sql.Append(" AND C.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                ' Start bound only: every C.BukaCode from the start value upward.
                sql.Append(" AND C.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' End bound only. With neither bound, every department is kept.
                sql.Append(" AND C.BukaCode <= @BukaCodeTo ")
            End If
        End If

        '算定開始年月
        sql.Append("   AND C.SanteiKaishiYm = @SanteiKaishiYm ")

        'ソート順
        sql.Append(" ORDER BY C.BukaCode, ")
        ' The sort uses the calculation row's department code, matching the filter.
        sql.Append("          A.ShainCode ")

        ' @SanteiKaishiYm carries the Integer santeiKaishiYm unchanged, so its format must match
        ' the SanteiKaishiYm column. No status or retirement condition is applied.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        '算定開始年月
        params.Add("@SanteiKaishiYm", santeiKaishiYm)

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Passes GetShainInfoListSyakaiHoken as the DataSet factory.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListSyakaiHoken, DataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListSyakaiHoken, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報一覧のデータセットを取得する
    ''' </summary>
    ''' <returns>社員情報</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/06/30
    ''' </history>
    Private Function GetShainInfoListSyakaiHoken() As DataSet

        ' Returns a new DataSet with one table named ShainInfoDataTbl.
        Dim ds As New DataSet '調査結果の格納用

        '一覧処理日付データテーブルの作成------------------------------------
        ds.Tables.Add("ShainInfoDataTbl")
        Return ds

    End Function

    ''' <summary>
    ''' 源泉徴収事前準備時社員一覧
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="fromJigyoNendo">事業年度From</param>
    ''' <param name="bukaCodeFrom">部門コード（開始）</param>
    ''' <param name="bukaCodeTo">部門コード（終了）</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <returns>調査結果の源泉徴収会社社員情報データセット</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 新規作成　2011/07/20
    ''' </history>
    Public Function SelectShainInfoGensen(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal fromJigyoNendo As Date, _
                                         ByVal bukaCodeFrom As String, _
                                         ByVal bukaCodeTo As String, _
                                         ByVal gyomuDate As String, _
                                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                         Optional ByVal dataVersion As Integer = 0 _
                                         ) _
                                     As DataSet
        ' Lists employees for withholding-tax preparation. It needs no pay-date tables; its only
        ' extra condition keeps employees who have not retired or who retired on or after
        ' fromJigyoNendo.
        Dim params As New ParameterCollection       'パラメータコレクション
        Dim sql As New System.Text.StringBuilder    'SQL文字列生成クラス

        sql.Append("SELECT A.KanriID, ")
        sql.Append("       A.ShainCode, ")
        sql.Append("       A.ShainName, ")
        sql.Append("       A.ShainNameFurigana, ")
        sql.Append("       A.BukaCode, ")
        sql.Append("       B.BukaName, ")
        sql.Append("       A.ShainStatus, ")
        ' Shikyubi is emitted as a NULL constant, so the column list matches the other searches
        ' even though no pay-date table is joined.
        sql.Append("       null AS Shikyubi ")
        '社員情報マスタ
        sql.Append("  FROM M_NkyShainInfo AS A ")
        '部門マスタ
        sql.Append("  LEFT JOIN M_NkyBuka AS B ")
        ' Department name valid on the business date; it is NULL when the department has no such
        ' row.
        sql.Append("	ON A.JimushoID = B.JimushoID ")
        sql.Append("        AND A.NaibuID = B.NaibuID ")
        sql.Append("        AND A.BukaCode = B.BukaCode ")
        sql.Append("        AND @GyomuDate BETWEEN B.StartYmd AND B.EndYmd ")
        ' Employee-master rows for the office valid on the business date.
        sql.Append(" WHERE A.JimushoID = @JimushoID ")
        sql.Append("        AND A.NaibuID = @NaibuID ")
        ' The next condition compares the Date parameter with TaishokuYmd inclusively, so an
        ' employee who retired exactly on fromJigyoNendo is still listed and one who retired the
        ' day before is not.
        sql.Append("        AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        '退職日が事業年度From以降、または未退職
        sql.Append("        AND (A.TaishokuYmd IS NULL OR @FromJigyoNendo <= A.TaishokuYmd) ")

        '部門（開始）のみ
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部門（終了）も存在する場合
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' Department range on A.BukaCode, built the same way as in the other searches.
                sql.Append(" AND A.BukaCode BETWEEN @BukaCodeFrom AND @BukaCodeTo ")
                '部終了が存在しないなら部開始の値以降全て検索対象
            Else
                ' Start bound only: every A.BukaCode from the start value upward.
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            '部門（開始）が存在しない場合
        Else
            '部門（終了）のみ
            If bukaCodeTo IsNot Nothing AndAlso _
                Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
                ' End bound only. With neither bound, every department is kept.
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
        End If

        'ソート順
        sql.Append(" ORDER BY A.BukaCode, ")
        ' Sorted by A's department code, then employee code.
        sql.Append("          A.ShainCode ")

        ' @FromJigyoNendo is added as a Date value, alongside the usual office, date and optional
        ' department parameters.
        Dim Str As String = sql.ToString()
        '業務日付
        params.Add("@GyomuDate", gyomuDate)
        '事務所ID
        params.Add("@JimushoID", jimushoID)
        '内部ID
        params.Add("@NaibuID", naibuID)
        '事業年度From
        params.Add("@FromJigyoNendo", fromJigyoNendo)

        '部門(開始のみ)
        If bukaCodeFrom IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeFrom))) Then
            '部コード(開始) 
            params.Add("@BukaCodeFrom", bukaCodeFrom)
        End If

        '部門(終了のみ)
        If bukaCodeTo IsNot Nothing AndAlso _
            Not (String.Empty.Equals(NStr(bukaCodeTo))) Then
            '部コード(終了) 
            params.Add("@BukaCodeTo", bukaCodeTo)
        End If

        'コネクションが無ければ新規のSQLで作成
        If con Is Nothing Then
            ' Reuses GetShainInfoListJizen for the DataSet, so the table is named
            ' ShainInfoDataTbl; dataVersion is forwarded unchanged.
            Return ExecSelect(Str, params, AddressOf GetShainInfoListJizen, dataVersion)
        Else
            'コネクション、トランザクションの遷移があればトランザクション発動
            Return ExecSelect(con, trans, Str, params, AddressOf GetShainInfoListJizen, dataVersion)
        End If

    End Function

End Class

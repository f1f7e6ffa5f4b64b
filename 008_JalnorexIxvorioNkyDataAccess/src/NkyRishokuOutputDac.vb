' Builds and runs parameterized SELECT statements for employees whose TaishokuYmd is set. Each
' method returns a DataSet whose single table is named NkyRishokuOutputTbl, produced through
' ExecSelect. SelectNkyRishokuOutputInfo joins the employee master with insurance, basic, office
' and enrollment rows that are valid on GyomuYmd. It then appends optional filters: addWhereSql
' writes them as SQL text, while the caller adds the matching named parameters.
' SelectNkyRishokuOutputInfo2 reads TotalShikyu for one month, counted back from the retirement
' date and gated on the insurance acquisition and loss dates. Both methods use the connection-less
' ExecSelect overload unless a connection is supplied.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports System.Text
Imports System.Data
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 離職者出力用データアクセスクラス
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.28")> _
Public Class NkyRishokuOutputDac
    Inherits DacBase

#Region "定数定義"
    ''' <summary>
    ''' Compared with CmmInfo.Kobetsu after trailing spaces are trimmed. This value turns on the
    ''' JigyoshoCode, BukaCode and ShainCode range filters.
    ''' </summary>
    Private Const BY_RANGE As String = "範囲指定"
    ''' <summary>
    ''' The other recognized Kobetsu value, which filters on the KanriID values in SelectList. A
    ''' Kobetsu matching neither constant adds no selection filter at all, so every retired employee
    ''' passing the joins is returned.
    ''' </summary>
    Private Const BY_PERSON As String = "個別指定"
#End Region

    ''' <summary>
    ''' Returns one row per employee row that is valid on GyomuYmd and has a non-null TaishokuYmd.
    ''' GyomuYmd is compared with the StartYmd/EndYmd columns of every joined table, so it must use
    ''' the same text form; the caller in this document passes yyyyMMdd. CmmInfo must not be
    ''' Nothing, because its Kobetsu is read unconditionally.
    ''' </summary>
    Public Function SelectNkyRishokuOutputInfo(ByVal JimushoID As String _
                                       , ByVal NaibuID As Integer _
                                       , ByVal GyomuYmd As String _
                                       , ByVal ShikakuFrom As String _
                                       , ByVal ShikakuTo As String _
                                       , ByVal CmmInfo As NkyCommonSelectCustomInfo _
                                       , Optional ByVal con As SqlConnection = Nothing _
                                       , Optional ByVal trans As SqlTransaction = Nothing _
                                       , Optional ByVal DataVersion As Integer = 0) As DataSet

        Dim params As New DacBase.ParameterCollection()

        Dim sql As New StringBuilder()

        ' Each selected column is aliased with the letter of its source table appended, so
        ' ShainName from A is read as ShainNameA. Readers of the DataSet and the ORDER BY below
        ' use these aliases.
        sql.Append("SELECT ")
        sql.Append("A.ShainName ShainNameA, ")  '社員名
        sql.Append("A.ShainNameFurigana  ShainNameFuriganaA, ")  '社員名フリガナ
        sql.Append("A.TaishokuYmd  TaishokuYmdA, ")  '退職日
        sql.Append("A.ZipCode  ZipCodeA, ")  '郵便番号
        sql.Append("A.Address1  Address1A, ")  '住所1
        sql.Append("A.Address2  Address2A, ")  '住所2
        sql.Append("A.Tel  TelA, ")  '電話番号
        sql.Append("A.KanriID  KanriIDA, ")  '管理ＩＤ
        sql.Append("A.ZennenKanriID  ZennenKanriIDA, ")
        sql.Append("C.KyuyoShimebi  KyuyoShimebiC, ")  '給与計算締日
        sql.Append("E.RouhoJimushoCode1  RouhoJimushoCode1E, ") '労災事業所コード1
        sql.Append("E.RouhoJimushoCode2  RouhoJimushoCode2E, ") '労災事業所コード2
        sql.Append("E.RouhoJimushoCode3  RouhoJimushoCode3E, ") '労災事業所コード3

        sql.Append("B.KoyouShutokuYmd  KoyouShutokuYmdB, ")
        sql.Append("B.KoyouSoshitsuYmd  KoyouSoshitsuYmdB, ")
        sql.Append("B.KoyouHihokenshaCode1  KoyouHihokenshaCode1B, ")
        sql.Append("B.KoyouHihokenshaCode2  KoyouHihokenshaCode2B, ")
        sql.Append("B.KoyouHihokenshaCode3  KoyouHihokenshaCode3B, ")
        sql.Append("C.KyuyoShiharaiKbn  KyuyoShiharaiKbn ")
        sql.Append("FROM M_NkyShainInfo A ")
        ' INNER JOIN: an employee is dropped from the result when it has no M_NkyShainHoken row
        ' that has the same JimushoID, NaibuID and KanriID and whose StartYmd–EndYmd range
        ' contains GyomuYmd.
        sql.Append("INNER JOIN M_NkyShainHoken B ")
        sql.Append("ON (A.JimushoID = B.JimushoID) ")
        sql.Append("AND (A.NaibuID = B.NaibuID) ")
        sql.Append("AND (A.KanriID = B.KanriID) ")
        sql.Append("AND (@GyomuYmd BETWEEN B.StartYmd AND B.EndYmd) ")
        ' The basic-info row is matched on JimushoID and NaibuID only, so every returned employee
        ' carries the same KyuyoShimebi and KyuyoShiharaiKbn. If no such row is valid on GyomuYmd,
        ' the query returns nothing.
        sql.Append("INNER JOIN M_NkyBasicInfo C ")
        sql.Append("ON A.JimushoID = C.JimushoID ")
        sql.Append("AND A.NaibuID = C.NaibuID ")
        sql.Append("AND (@GyomuYmd BETWEEN C.StartYmd AND C.EndYmd) ")

        '0912 条件：結合キｰ『JimushoID』『NaibuID』に変更
        sql.Append("LEFT JOIN  M_NkyJigyosho D ")
        ' As a LEFT JOIN, a missing office row for the employee's JigyoshoCode leaves the employee
        ' in the result.
        sql.Append("ON A.JimushoID = D.JimushoID ")
        sql.Append("AND A.NaibuID = D.NaibuID ")
        sql.Append("AND A.JigyoshoCode = D.JigyoshoCode ")
        sql.Append("AND (@GyomuYmd BETWEEN D.StartYmd AND D.EndYmd) ")

        ' M_NkyHoken is matched on JimushoID, NaibuID and a fixed JigyoshoID of 0, not on the
        ' employee's office. The three RouhoJimushoCode columns are therefore the same for every
        ' row, and they are NULL when no such row is valid on GyomuYmd.
        sql.Append("LEFT JOIN  M_NkyHoken E ")
        sql.Append("ON A.JimushoID = E.JimushoID ")
        sql.Append("AND A.NaibuID = E.NaibuID ")
        sql.Append("AND E.JigyoshoID = 0 ")
        sql.Append("AND (@GyomuYmd BETWEEN E.StartYmd AND E.EndYmd) ")

        ' Requires an M_NkyShainKanyuRireki row that is valid on GyomuYmd and has the fixed
        ' HokenShubetsu and HihokenshaKbn values below. Employees without one are excluded even
        ' when the other joins match.
        sql.Append("INNER JOIN ")
        sql.Append("    M_NkyShainKanyuRireki F ")
        ' No trailing space is needed after ON, because the next fragment starts with spaces.
        sql.Append("ON")
        sql.Append("        (A.JimushoID = F.JimushoID) ")
        sql.Append("    AND (A.NaibuID = F.NaibuID) ")
        sql.Append("    AND (A.KanriID = F.KanriID) ")
        sql.Append("    AND (F.HokenShubetsu = 5) ")
        sql.Append("    AND (F.HihokenshaKbn = 1) ")
        sql.Append("    AND (@GyomuYmd BETWEEN F.StartYmd AND F.EndYmd) ")

        sql.Append("WHERE (A.JimushoID = @JimushoID) AND (A.NaibuID = @NaibuID) ")
        sql.Append("AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd) ")
        ' Limits the result to employees that have a retirement date, before the optional date
        ' range narrows it further.
        sql.Append("AND (A.TaishokuYmd is not NULL) ")
        ' addWhereSql emits only clauses beginning with AND, so it relies on this fixed WHERE
        ' already being in place. Its StringBuilder text is appended here.
        sql.Append(addWhereSql(ShikakuFrom, ShikakuTo, CmmInfo))
        ' Sorts by the select-list aliases of the three KoyouHihokenshaCode parts, which SQL
        ' Server accepts in ORDER BY.
        sql.Append(" ORDER BY KoyouHihokenshaCode1B, KoyouHihokenshaCode2B, KoyouHihokenshaCode3B ")

        ' The fixed SQL above always references these three placeholders, so they are added
        ' unconditionally.
        params.Add("@GyomuYmd", GyomuYmd)
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        '退職日
        If Not String.Empty.Equals(NStr(ShikakuFrom).TrimEnd) Then
            params.Add("@dteShikakuFrom", ShikakuFrom)
        End If
        If Not String.Empty.Equals(NStr(ShikakuTo).TrimEnd) Then
            params.Add("@dteShikakuTo", ShikakuTo)
        End If


        '指定単位が "範囲指定" の場合
        If NkyRishokuOutputDac.BY_RANGE.Equals(NStr(CmmInfo.Kobetsu).TrimEnd) Then

            '事業所
            If Not String.Empty.Equals(NStr(CmmInfo.JigyoshoFrom).TrimEnd) Then
                ' Code values are trimmed before binding, so trailing spaces in the input do not
                ' take part in the >= and <= comparisons.
                params.Add("@JigyoshoCodeFrom", NStr(CmmInfo.JigyoshoFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NStr(CmmInfo.JigyoshoTo).TrimEnd) Then
                params.Add("@JigyoshoCodeTo", NStr(CmmInfo.JigyoshoTo).TrimEnd)
            End If

            '部課
            If Not String.Empty.Equals(NStr(CmmInfo.BukaCodeFrom).TrimEnd) Then
                params.Add("@BukaCodeFrom", NStr(CmmInfo.BukaCodeFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NStr(CmmInfo.BukaCodeTo).TrimEnd) Then
                params.Add("@BukaCodeTo", NStr(CmmInfo.BukaCodeTo).TrimEnd)
            End If

            '社員
            If Not String.Empty.Equals(NStr(CmmInfo.ShainFrom).TrimEnd) Then
                params.Add("@ShainCodeFrom", NStr(CmmInfo.ShainFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NStr(CmmInfo.ShainTo).TrimEnd) Then
                params.Add("@ShainCodeTo", NStr(CmmInfo.ShainTo).TrimEnd)
            End If

            '指定単位が "個別指定" の場合
        ElseIf NkyRishokuOutputDac.BY_PERSON.Equals(NStr(CmmInfo.Kobetsu).TrimEnd) Then

            '指定された人数が１人の時は従来の値
            If 1 = CmmInfo.SelectList.Length Then
                ' A one-element list binds only @SelectList0, matching the single equality
                ' addWhereSql writes. An empty SelectList binds nothing, and the query is then not
                ' filtered by KanriID. SelectList must not be Nothing here, since its Length is
                ' read.
                params.Add("@SelectList0", CmmInfo.SelectList(0))
            ElseIf 1 < CmmInfo.SelectList.Length Then
                ' The names run from @SelectList0 to one less than the list length, the same
                ' numbering addWhereSql uses for its OR chain. For three entries this binds
                ' @SelectList0, @SelectList1 and @SelectList2.
                For i As Integer = 0 To CmmInfo.SelectList.Length - 1
                    params.Add("@SelectList" & NStr(i), CmmInfo.SelectList(i))
                Next
            End If
        End If

        Dim rtn As DataSet

        Dim sqlTxt As String = sql.ToString

        ' Without a connection, the ExecSelect overload that takes none is used and trans is not
        ' passed on. GetNkyRishokuOutputDataSet supplies the empty DataSet shape, and DataVersion
        ' is passed through unchanged.
        If con Is Nothing Then
            rtn = ExecSelect(sqlTxt, params, AddressOf GetNkyRishokuOutputDataSet, DataVersion)
        Else
            rtn = ExecSelect(con, trans, sqlTxt, params, AddressOf GetNkyRishokuOutputDataSet, DataVersion)
        End If

        Return rtn
    End Function
    ''' <summary>
    ''' 職員ありを通常の異動なしに
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="ZennNibuID"></param>
    ''' <param name="ZenZennNibuID"></param>
    ''' <param name="GyomuYmd"></param>
    ''' <param name="risCmmInfo"></param>
    ''' <param name="listcount"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectNkyRishokuOutputInfo2(ByVal JimushoID As String _
                                       , ByVal ZennNibuID As Integer _
                                       , ByVal ZenZennNibuID As Integer _
                                       , ByVal GyomuYmd As String _
                                       , ByVal risCmmInfo As NkyRishokuOutputCustomInfo _
                                       , ByVal listcount As Integer _
                                       , Optional ByVal con As SqlConnection = Nothing _
                                       , Optional ByVal trans As SqlTransaction = Nothing _
                                       , Optional ByVal DataVersion As Integer = 0) As DataSet


        Dim params As New DacBase.ParameterCollection()
        Dim strMonths As String
        Dim ymd As String

        ' TaishokuYmd is moved back listcount − 1 months. With listcount 1 the target month is the
        ' retirement month itself; with listcount 3 a March retirement targets January. Year and
        ' month are both read from the shifted date, so a February retirement with listcount 3
        ' targets December of the previous year.
        Dim tai As Date = risCmmInfo.TaishokuYmd
        Dim taiYear As Date = tai.AddMonths(0 - (listcount - 1))
        Dim year As String = taiYear.Year.ToString
        ' The month is padded with 0#, and KyuyoShimebi is padded the same way. A January target
        ' with closing day 25 therefore gives ymd as the year followed by 01 and 25. The day is
        ' not checked against the length of the month.
        strMonths = taiYear.Month.ToString("0#")

        '対象月の締日
        ymd = year & strMonths & risCmmInfo.KyuyoShimebi.ToString("0#")

        Dim koyoTsuYmd As String = String.Empty
        ' KoyouSoshitsuYmd must not be Nothing, because TrimEnd is called on it directly. When it
        ' is blank, the upper end of the date gate defaults to the day after TaishokuYmd.
        If String.Empty.Equals(risCmmInfo.KoyouSoshitsuYmd.TrimEnd) Then

            ' InvariantCulture keeps the yyyyMMdd text in the Gregorian calendar whatever the
            ' thread culture is, so it has the same form as the other date strings.
            koyoTsuYmd = tai.AddDays(1).ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)

        Else
            koyoTsuYmd = risCmmInfo.KoyouSoshitsuYmd
        End If

        Dim sql As New StringBuilder()
        ' The two tables are joined in the WHERE clause by linking this employee's ZennenKanriID
        ' to the KanriID of the pay detail rows. A is read under ZennNibuID and B under
        ' ZenZennNibuID.
        sql.Append("SELECT ")
        sql.Append("B.TotalShikyu  TotalShikyuB, ")  '合計支給額
        sql.Append("B.Tsuki TsukiB ")												'月
        sql.Append("FROM M_NkyShainInfo A, ")
        sql.Append("T_NkyKyuyoMeisai B ")
        sql.Append("WHERE ")
        sql.Append("A.ZennenKanriID = B.KanriID ")
        sql.Append("AND A.JimushoID = @JimushoID ")
        sql.Append("AND A.NaibuID =  @NaibuID ")
        sql.Append("AND A.KanriID = @KanriID ")
        sql.Append("AND B.JimushoID = @JimushoID ")
        sql.Append("AND B.NaibuID =  @NaibuIDB ")
        ' B is matched on the month number only; the year of the target month enters only through
        ' the closing-date test below.
        sql.Append("AND B.Tsuki = @Tsuki ")
        ' These two conditions involve parameters only, so they pass every row or none. The query
        ' returns nothing unless the target closing date falls between KoyouShutokuYmd and
        ' koyoTsuYmd.
        sql.Append("AND @KoyoutokuYmd <= @newshimebi ")
        sql.Append("AND @newshimebi <=@KoyoutsuYmd ")
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", ZennNibuID)
        params.Add("@KanriID", risCmmInfo.ZennenKanriID)
        params.Add("@NaibuIDB", ZenZennNibuID)
        ' Tsuki is bound as the unpadded month number, for example 1, unlike the two-digit month
        ' inside ymd.
        params.Add("@Tsuki", NStr(taiYear.Month))
        params.Add("@newshimebi", ymd)
        params.Add("@KoyoutokuYmd", risCmmInfo.KoyouShutokuYmd)
        params.Add("@KoyoutsuYmd", koyoTsuYmd)


        Dim rtn As DataSet

        Dim sqlTxt As String = sql.ToString

        sqlTxt = sqlTxt

        ' The result comes back in the same NkyRishokuOutputTbl shape as the first query, so both
        ' can be merged into one target.
        If con Is Nothing Then
            rtn = ExecSelect(sqlTxt, params, AddressOf GetNkyRishokuOutputDataSet, DataVersion)
        Else
            rtn = ExecSelect(con, trans, sqlTxt, params, AddressOf GetNkyRishokuOutputDataSet, DataVersion)
        End If

        Return rtn
    End Function

#Region "SQL作成処理"
    ''' <summary>
    ''' SQL文のWHERE句を作成
    ''' </summary>
    ''' <param name="dteShikakuFrom">資格喪失FROM</param>
    ''' <param name="dteShikakuTo">資格喪失TO</param>
    ''' <returns>SQL文</returns>
    ''' <remarks></remarks>
    Private Function addWhereSql(ByVal dteShikakuFrom As String, _
                                 ByVal dteShikakuTo As String, _
                                 ByVal commonInfo As NkyCommonSelectCustomInfo) As System.Text.StringBuilder

        ' Builds only fragments that begin with AND, and each must stay paired with the parameter
        ' that SelectNkyRishokuOutputInfo adds under the same test. With every input blank and an
        ' unrecognized Kobetsu, the builder stays empty.
        Dim sql As StringBuilder = New StringBuilder()

        '退職日
        If Not String.Empty.Equals(NStr(dteShikakuFrom).TrimEnd) Then
            ' Both bounds are inclusive. Either may be given alone, which leaves that side of the
            ' range open.
            sql.Append(" AND A.TaishokuYmd >= @dteShikakuFrom")
        End If
        If Not String.Empty.Equals(NStr(dteShikakuTo).TrimEnd) Then
            sql.Append(" AND A.TaishokuYmd <= @dteShikakuTo")
        End If

        '指定単位が "範囲指定" の場合
        If NkyRishokuOutputDac.BY_RANGE.Equals(NStr(commonInfo.Kobetsu).TrimEnd) Then

            '事業所
            If Not String.Empty.Equals(NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
                ' Each range works like the date range: inclusive bounds on A's column, with
                ' either side optional.
                sql.Append(" AND A.JigyoshoCode >= @JigyoshoCodeFrom ")
            End If
            If Not String.Empty.Equals(NStr(commonInfo.JigyoshoTo).TrimEnd) Then
                sql.Append(" AND A.JigyoshoCode <= @JigyoshoCodeTo ")
            End If

            '部課
            If Not String.Empty.Equals(NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
                sql.Append(" AND A.BukaCode >= @BukaCodeFrom ")
            End If
            If Not String.Empty.Equals(NStr(commonInfo.BukaCodeTo).TrimEnd) Then
                sql.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If

            '社員
            If Not String.Empty.Equals(NStr(commonInfo.ShainFrom).TrimEnd) Then
                sql.Append(" AND A.ShainCode >= @ShainCodeFrom ")
            End If
            If Not String.Empty.Equals(NStr(commonInfo.ShainTo).TrimEnd) Then
                sql.Append(" AND A.ShainCode <= @ShainCodeTo ")
            End If
            '指定単位が "個別指定" の場合
        ElseIf NkyRishokuOutputDac.BY_PERSON.Equals(NStr(commonInfo.Kobetsu).TrimEnd) Then

            '指定された人数が１人の時も複数の時も条件文に差はない
            If 1 = commonInfo.SelectList.Length Then
                sql.Append(" AND ( A.KanriID = @SelectList0 )")
            ElseIf 1 < commonInfo.SelectList.Length Then
                ' The parenthesis keeps the OR chain from escaping the surrounding ANDs. For three
                ' entries the text is AND ( A.KanriID = @SelectList0 OR A.KanriID = @SelectList1
                ' OR A.KanriID = @SelectList2).
                sql.Append(" AND ( A.KanriID = @SelectList" & NStr(0))
                For i As Integer = 1 To commonInfo.SelectList.Length - 1
                    sql.Append(" OR A.KanriID = @SelectList" & NStr(i))
                Next
                sql.Append(")")
            End If
        End If

        Return sql
    End Function
#End Region

#Region "ResultSetData作成処理"
    ''' <summary>
    ''' 新規にデータセット作成
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Private Function GetNkyRishokuOutputDataSet() As DataSet
        ' A fresh DataSet with one empty table is made for each call and handed to ExecSelect as a
        ' delegate. The table name is what DataSet.Merge uses to pair it with a table in the
        ' target DataSet.
        Dim ds As New DataSet()
        ds.Tables.Add("NkyRishokuOutputTbl")
        Return ds
    End Function

#End Region

End Class

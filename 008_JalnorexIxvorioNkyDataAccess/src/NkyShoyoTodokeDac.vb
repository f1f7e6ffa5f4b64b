' Builds and runs parameterised SQL Server queries over the M_NkyShain* master tables and the
' T_NkyShoyoMeisai detail tables for one JimushoID/NaibuID and one Kai. Four public methods each
' build their SQL in a StringBuilder and fill a ParameterCollection. They return a DataSet from
' the inherited ExecSelect, passing a private factory that supplies an empty DataSet with one
' named table. All four share the same optional narrowing from NkyCommonSelectCustomInfo: a code
' range, or a list of KanriID values, chosen by the trimmed Kobetsu value. The parameter block of
' each method repeats the exact conditions of its SQL block, so every placeholder the SQL uses
' gets a value. SelectShainInfo returns per-employee rows, GetCountOfHokensha returns counts,
' GetTotalShikyu returns count and amount totals, and SelectJigyoshoInfo returns distinct
' JigyoshoCode values.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' ＤＡＣ(賞与届)
''' </summary>
<ClassVersion("12.1.0")> _
Public Class NkyShoyoTodokeDac
    Inherits DacBase

    ''' <summary>
    ''' The mode strings are compared with the trimmed commonInfo.Kobetsu value using exact,
    ''' case-sensitive Equals. Any other value, including an empty one, adds neither the range
    ''' filter nor the list filter, so the query covers every employee of the JimushoID/NaibuID.
    ''' </summary>
    Private Const BY_RANGE As String = "範囲指定"
    Private Const BY_PERSON As String = "個別指定"
    Private Const STR_CONMA As String = ","
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"

    ''' <summary>
    ''' Key looked up in the paramList Hashtable passed to SelectShainInfo. It decides whether
    ''' employees whose summed HoushuShukeiTaisho is zero or missing stay in the result.
    ''' </summary>
    Private Const INCLUDE_SHIKYU_NASHI As String = "includeShikyuNashi"


    ''' <summary>
    ''' Returns one row per employee who meets four conditions. The employee's M_NkyShainInfo and
    ''' M_NkyShainShoyoShikyubi rows must be valid on ShiyoBI. The employee's M_NkyShainHoken row
    ''' must be valid on GyomuDate. The employee must pass the enrollment check in subquery E. The
    ''' payment date in D must fall in month ShikyuGetu. Rows are sorted for output, and the DataSet
    ''' table is named ShainInfoTbl.
    ''' </summary>
    Public Function SelectShainInfo(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    ByVal ShiyoBI As String, _
                                    ByVal Kai As String, _
                                    ByVal ShikyuGetu As String, _
                                    ByVal commonInfo As NkyCommonSelectCustomInfo, _
                                    ByVal OrderJigyosyo As Boolean, _
                                    ByVal paramList As Hashtable, _
                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As DataSet
        'パラメータオブジェクト作成
        Dim Params As New ParameterCollection

        '文字列オブジェクト作成
        '検索用SQLクエリの編集
        Dim sbSql As New StringBuilder
        ' Columns come from the aliases A (employee), B (bonus detail totals), C (insurance), D
        ' (payment date) and F (HokenShubetsu 4 enrollment). Because the ORDER BY refers to these
        ' output names, renaming a column alias here also changes what the sort uses.
        sbSql.Append("  SELECT A.Birthday AS Birthday, ")
        sbSql.Append("   A.ShainName AS ShainName, ")
        sbSql.Append("   A.Seibetsu AS Seibetsu, ")
        sbSql.Append("   A.KounaiinKbn AS KounaiinKbn, ")
        sbSql.Append("   A.JimushoID AS JimushoID,")
        sbSql.Append("   A.NaibuID AS NaibuID, ")
        sbSql.Append("   A.JigyoshoCode AS JigyoshoCode, ")
        sbSql.Append("   A.BukaCode AS BukaCode, ")
        sbSql.Append("   A.ShainCode AS ShainCode, ")
        sbSql.Append("   A.KanriID AS KanriID, ")
        sbSql.Append("   A.StartYmd AS StartYmd, ")
        sbSql.Append("   A.EndYmd AS EndYmd, ")
        ' B is a LEFT JOIN, so an employee with no matching detail row still appears, with
        ' HoushuShukeiTaisho reported as 0 instead of NULL. GenbutsuShukeiTaisho has no ISNULL and
        ' can come back as NULL.
        sbSql.Append("   ISNULL(B.HoushuShukeiTaisho, 0) AS HoushuShukeiTaisho, ")
        sbSql.Append("   B.GenbutsuShukeiTaisho AS GenbutsuShukeiTaisho, ")
        sbSql.Append("   C.KenpoCode AS KenpoCode, ")
        sbSql.Append("   C.KikinShutokuYmd AS KikinShutokuYmd, ")
        sbSql.Append("   C.KikinSoshitsuYmd AS KikinSoshitsuYmd, ")
        sbSql.Append("   D.Shikyubi AS Shikyubi, ")
        sbSql.Append("   F.HihokenshaKbn AS HihokenshaKbn, ")
        sbSql.Append("   A.ShainMyNumberID AS ShainMyNumberID, ")
        sbSql.Append("   C.KounenCode1 AS KounenCode1, ")
        sbSql.Append("   C.KounenCode2 AS KounenCode2, ")
        sbSql.Append("   C.ShoyoAge70 AS ShoyoAge70, ")
        sbSql.Append("   C.ShoyoMoreThanTwo AS ShoyoMoreThanTwo, ")
        sbSql.Append("   C.ShoyoShoyoGassan AS ShoyoShoyoGassan, ")
        sbSql.Append("   C.ShoyoFirstDate AS ShoyoFirstDate ")
        sbSql.Append("   FROM M_NkyShainInfo A ")
        ' Derived table B has one row for each T_NkyShoyoMeisai row. It carries that row's
        ' HoushuShukeiTaisho and the sum of KoumokuSetteichi over its T_NkyShoyoMeisaiShikyu rows.
        ' Grouping by every selected B1 column keeps the B1 row count unchanged and only folds the
        ' B2 rows into the SUM.
        sbSql.Append("   LEFT JOIN(SELECT B1.JimushoID, B1.NaibuID, B1.Tsuki, B1.Kai, B1.KanriID, B1.HoushuShukeiTaisho, SUM(B2.KoumokuSetteichi) AS GenbutsuShukeiTaisho ")
        sbSql.Append("              FROM T_NkyShoyoMeisai B1 ")
        sbSql.Append("              LEFT JOIN T_NkyShoyoMeisaiShikyu B2 ")
        sbSql.Append("                         ON B1.JimushoID = B2.JimushoID ")
        sbSql.Append("                         AND B1.NaibuID = B2.NaibuID ")
        sbSql.Append("                         AND B1.Tsuki = B2.Tsuki ")
        sbSql.Append("                         AND B1.Kai = B2.Kai ")
        sbSql.Append("                         AND B1.KanriID = B2.KanriID ")
        ' Only B2 rows with HoushuShukeiKbn '2' are summed. Because this is a LEFT JOIN, a B1 row
        ' with no such B2 rows stays in B and gets a NULL GenbutsuShukeiTaisho.
        sbSql.Append("                         AND B2.HoushuShukeiKbn = '2' ")
        sbSql.Append("              GROUP BY B1.JimushoID, B1.NaibuID, B1.Tsuki, B1.Kai, B1.KanriID, B1.HoushuShukeiTaisho) AS B ")
        sbSql.Append("             ON A.JimushoID = B.JimushoID ")
        sbSql.Append("             AND A.NaibuID = B.NaibuID ")
        sbSql.Append("             AND A.KanriID = B.KanriID ")
        ' The Tsuki and Kai filters sit in the ON clause, not in WHERE. An employee with no detail
        ' row for this Kai therefore keeps the A row, and the B columns are NULL.
        sbSql.Append("             AND B.Tsuki = '0' ")
        sbSql.Append("             AND B.Kai = @Kai ")
        ' INNER JOIN: an employee without a M_NkyShainHoken row whose StartYmd–EndYmd range covers
        ' GyomuDate is dropped from the result.
        sbSql.Append("  INNER JOIN M_NkyShainHoken C ")
        sbSql.Append("             ON A.JimushoID = C.JimushoID ")
        sbSql.Append("             AND A.NaibuID = C.NaibuID ")
        sbSql.Append("             AND A.KanriID = C.KanriID ")
        sbSql.Append("             AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        ' INNER JOIN: the employee needs a Tsuki 0 payment-date row for this Kai that is valid on
        ' ShiyoBI. D.Shikyubi is also the date that the month filter further down tests.
        sbSql.Append("  INNER JOIN M_NkyShainShoyoShikyubi D ")
        sbSql.Append("             ON A.JimushoID = D.JimushoID ")
        sbSql.Append("             AND A.NaibuID = D.NaibuID ")
        sbSql.Append("             AND A.KanriID = D.KanriID ")
        sbSql.Append("             AND D.Tsuki = 0 ")
        sbSql.Append("             AND D.Kai = @Kai ")
        sbSql.Append("             AND @ShiyoBI BETWEEN D.StartYmd AND D.EndYmd ")
        ' Derived table E lists the employees whose enrollment history qualifies them. It rejoins
        ' M_NkyShainHoken and M_NkyShainShoyoShikyubi under their own aliases, so the coverage
        ' dates can be tested against each employee's own payment date E3.Shikyubi.
        sbSql.Append("  INNER JOIN (SELECT E1.JimushoID, E1.NaibuID, E1.KanriID ")
        sbSql.Append("              FROM M_NkyShainKanyuRireki E1 ")
        sbSql.Append("              INNER JOIN M_NkyShainHoken E2 ")
        sbSql.Append("                         ON E1.JimushoID = E2.JimushoID ")
        sbSql.Append("                         AND E1.NaibuID = E2.NaibuID ")
        sbSql.Append("                         AND E1.KanriID = E2.KanriID ")
        sbSql.Append("                         AND @GyomuDate BETWEEN E2.StartYmd AND E2.EndYmd ")
        sbSql.Append("              INNER JOIN M_NkyShainShoyoShikyubi E3 ")
        sbSql.Append("                         ON E1.JimushoID = E3.JimushoID ")
        sbSql.Append("                         AND E1.NaibuID = E3.NaibuID ")
        sbSql.Append("                         AND E1.KanriID = E3.KanriID ")
        sbSql.Append("                         AND E3.Tsuki = 0 ")
        sbSql.Append("                         AND E3.Kai = @Kai ")
        sbSql.Append("                         AND @ShiyoBI BETWEEN E3.StartYmd AND E3.EndYmd ")
        ' CONVERT style 112 renders both dates as yyyymmdd strings, so the comparison is by
        ' calendar day and ignores any time part. Coverage counts when acquisition is on or before
        ' the payment date and loss is after it. A NULL acquisition or loss date leaves that side
        ' open.
        sbSql.Append("              WHERE ((E1.HokenShubetsu = 1 ")
        sbSql.Append("                      AND (E2.KenpoShutokuYmd is null or CONVERT(char(8), E2.KenpoShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                      AND (E2.KenpoSoshitsuYmd is null or CONVERT(char(8), E2.KenpoSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112))) ")
        ' For HokenShubetsu 3, ShoyoAge70 = 1 satisfies the check regardless of the Kounen
        ' acquisition and loss dates. GetCountOfHokensha and GetTotalShikyu use this same
        ' condition without the ShoyoAge70 alternative.
        sbSql.Append("                     OR (E1.HokenShubetsu = 3 AND ")
        sbSql.Append("                         ((E2.ShoyoAge70 = 1) OR ((E2.KounenShutokuYmd is null or CONVERT(char(8), E2.KounenShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                         AND (E2.KounenSoshitsuYmd is null or CONVERT(char(8), E2.KounenSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112)))))) ")
        ' The other filters apply to both HokenShubetsu branches. HihokenshaKbn must be 1,
        ' ShikakuShutokuKbn must be '1' or '2', and the history row must be valid on GyomuDate.
        sbSql.Append("                    AND E1.HihokenshaKbn = 1 ")
        sbSql.Append("                    AND (E1.ShikakuShutokuKbn = '1' OR E1.ShikakuShutokuKbn = '2') ")
        sbSql.Append("                    AND @GyomuDate BETWEEN E1.StartYmd AND E1.EndYmd ")
        ' An employee can have several qualifying history rows, for example one for HokenShubetsu
        ' 1 and one for 3. Grouping leaves one E row per employee, so the INNER JOIN does not
        ' duplicate A rows.
        sbSql.Append("              GROUP BY E1.JimushoID, E1.NaibuID, E1.KanriID) AS E ")
        sbSql.Append("             ON A.JimushoID = E.JimushoID ")
        sbSql.Append("             AND A.NaibuID = E.NaibuID ")
        sbSql.Append("             AND A.KanriID = E.KanriID ")
        ' LEFT JOIN to the HokenShubetsu 4 history row valid on GyomuDate. Its only use is to
        ' supply HihokenshaKbn, which is NULL when no such row exists.
        sbSql.Append("  LEFT JOIN M_NkyShainKanyuRireki F ")
        sbSql.Append("             ON A.JimushoID = F.JimushoID ")
        sbSql.Append("             AND A.NaibuID = F.NaibuID ")
        sbSql.Append("             AND A.KanriID = F.KanriID ")
        sbSql.Append("             AND F.HokenShubetsu = 4 ")
        sbSql.Append("             AND @GyomuDate BETWEEN F.StartYmd AND F.EndYmd ")
        ' The base filters are always present. Every optional fragment appended after this starts
        ' with AND, so these conditions must stay last in the fixed text.
        sbSql.Append("  WHERE A.JimushoID = @JimushoID ")
        sbSql.Append("        AND A.NaibuID = @NaibuID ")

        '範囲指定
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                ' Range bounds are inclusive, and each bound is added only when its trimmed value
                ' is non-empty. Either end can therefore be open. These are comparisons on the
                ' column values, so their ordering follows the column type.
                sbSql.Append("  AND A.JigyoshoCode >= " & " @JigyoshoFrom ")
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                ' This fragment has no trailing space. It still joins correctly only because every
                ' fragment appended after it begins with a space.
                sbSql.Append("  AND A.JigyoshoCode <= " & "@JigyoshoTo")
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode >= " & "@BukaCodeFrom ")
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode <= " & "@BukaCodeTo ")
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode >= " & "@ShainFrom ")
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode <= " & "@ShainTo ")
            End If
        End If

        ' List mode needs a SelectList with at least one element. A Nothing or empty list in this
        ' mode adds no filter at all, so every employee of the office qualifies.
        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            If (1 = commonInfo.SelectList.Length) Then
                ' A single id gives "AND (A.KanriID = @KanriIDList0)". Its placeholder name must
                ' match the one the parameter loop builds for index 0.
                sbSql.Append("   AND (A.KanriID = @KanriIDList" & (NullReplace.NStr(0)) & ")")
            Else
                sbSql.Append("AND (")
                ' For three ids the loop produces "AND ( (A.KanriID = @KanriIDList0) OR (A.KanriID
                ' = @KanriIDList1) OR (A.KanriID = @KanriIDList2))". The outer parentheses keep
                ' the ORs from escaping the preceding AND chain.
                For s As Integer = 0 To commonInfo.SelectList.Length - 1
                    If (s = commonInfo.SelectList.Length - 1) Then
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ")")
                    Else
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ") OR")
                    End If
                Next
                sbSql.Append(")")
            End If
        End If

        ' Both the employee row A and the payment-date row D must be valid on ShiyoBI. C and E are
        ' checked against GyomuDate instead.
        sbSql.Append(" AND @ShiyoBI BETWEEN A.StartYmd AND A.EndYmd ")

        ' An empty or "0" paramList entry keeps only employees whose HoushuShukeiTaisho is above
        ' zero, which also excludes those with no detail row, since ISNULL turns them into 0. Any
        ' other value, such as "1", leaves them in.
        If NullReplace.NStr(paramList.Item(INCLUDE_SHIKYU_NASHI)).Equals(String.Empty) OrElse _
           NullReplace.NStr(paramList.Item(INCLUDE_SHIKYU_NASHI)).Equals("0") Then
            sbSql.Append(" AND ISNULL(B.HoushuShukeiTaisho, 0) > 0 ")
        End If

        ' 支給月の指定がされた時、対象者を絞る
        sbSql.Append(" AND SUBSTRING(CONVERT(CHAR(8),D.Shikyubi, 112),5,2) = @ShikyuGetu ")

        '並べ順に事業所を出力するか
        sbSql.Append(" ORDER BY ")
        ' With OrderJigyosyo set, rows are grouped by JigyoshoCode first. The KenpoCode, BukaCode
        ' and ShainCode keys then order rows within each JigyoshoCode.
        If OrderJigyosyo Then
            sbSql.Append(" JigyoshoCode ASC, ")
        End If
        ' KenpoCode values of digits alone sort as numbers, so "9" comes before "10". Other
        ' codes sort as 0, ahead of every positive code. The sort uses the output column
        ' aliases.
        sbSql.Append(" case when IsNumeric(KenpoCode) = 1 and LTRIM(RTRIM(KenpoCode)) not like '%[^0-9]%' then cast(KenpoCode as int) else 0 end ASC, BukaCode ASC, ShainCode ASC ")

        ' Past this point only parameters are added. Each Params.Add condition below copies the
        ' matching SQL condition above, so a filter added or changed in one place must be changed
        ' in the other.
        Dim sql As String = sbSql.ToString()

        'パラメータ設定

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@ShiyoBI", ShiyoBI)
        Params.Add("@Kai", Kai)
        ' CHAR(8) style 112 gives yyyymmdd, and SUBSTRING(...,5,2) takes the two month digits.
        ' Padding makes an input of "6" into "06" so it equals that substring. ShikyuGetu must not
        ' be Nothing, because PadLeft is called on it directly.
        Params.Add("@ShikyuGetu", ShikyuGetu.PadLeft(2, "0"c))

        ' These conditions mirror the range block of the SQL. The values are trimmed the same way
        ' as in that block, so a bound is bound only when its placeholder was emitted.
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                Params.Add("@JigyoshoFrom", (NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd())
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                Params.Add("@JigyoshoTo", (NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd())
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                Params.Add("@BukaCodeFrom", (NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd())
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                Params.Add("@BukaCodeTo", (NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd())
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                Params.Add("@ShainFrom", (NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd())
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                Params.Add("@ShainTo", (NullReplace.NStr(commonInfo.ShainTo)).TrimEnd())
            End If
        End If

        ' The loop numbers its parameters from 0, just as the SQL loop numbers its placeholders.
        ' Each KanriIDList element is passed as given.
        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            For s As Integer = 0 To commonInfo.SelectList.Length - 1
                Params.Add("@KanriIDList" & (NullReplace.NStr(s)), commonInfo.SelectList(s))
            Next
        End If

        ' With no caller connection, the overload without connection arguments runs the query.
        ' Otherwise the caller's connection and transaction are passed through, which lets this
        ' read take part in the caller's transaction.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, Params, AddressOf GetShainInfoDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, Params, AddressOf GetShainInfoDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 社員情報の戻り値としてのDataSet（中身は空）を返す
    ''' </summary>
    ''' <returns>社員情報の戻り値としてのDataSet（空）</returns>
    Private Function GetShainInfoDataSet() As DataSet
        'DataSetにDataTable追加（テーブル名：ShainInfoTbl）
        Dim rtnDS As New DataSet
        ' ExecSelect receives this factory through AddressOf. The table name is all that
        ' distinguishes the three factories in this class.
        rtnDS.Tables.Add("ShainInfoTbl")

        Return rtnDS
    End Function

    ''' <summary>
    ''' Counts qualifying employees, as a single total or one row per JigyoshoCode when
    ''' OrderJigyosyo is set. Every date check here uses GyomuDate. The count does not depend on
    ''' bonus amounts or on the payment month, because no detail table or month condition appears in
    ''' this SQL.
    ''' </summary>
    Public Function GetCountOfHokensha(ByVal JimushoID As String, _
                                        ByVal NaibuID As Integer, _
                                        ByVal GyomuDate As String, _
                                        ByVal Kai As String, _
                                        ByVal ShikyuGetu As String, _
                                        ByVal commonInfo As NkyCommonSelectCustomInfo, _
                                        ByVal OrderJigyosyo As Boolean, _
                                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                        Optional ByVal DataVersion As Integer = 0) As DataSet
        'パラメータオブジェクト作成
        Dim Params As New ParameterCollection

        '文字列オブジェクト作成
        '検索用SQLクエリの編集
        Dim sbSql As New StringBuilder
        ' Without OrderJigyosyo the outer query is a plain aggregate and returns exactly one row,
        ' with 0 when nothing qualifies. With it, there is one row per JigyoshoCode present, and
        ' none when nothing qualifies.
        sbSql.Append(" SELECT COUNT(*) AS hoKenShaSu ")

        If OrderJigyosyo Then
            sbSql.Append("  , JigyoshoCode ")
        End If

        ' Derived table TABLE1 holds one row per qualifying employee. The outer COUNT(*) therefore
        ' counts employees, as long as the joined C and D rows are single per employee.
        sbSql.Append(" FROM ( ")
        sbSql.Append("       SELECT A.JimushoID, ")
        sbSql.Append("              A.NaibuID, ")
        sbSql.Append("              A.JigyoshoCode, ")
        sbSql.Append("              A.BukaCode, ")
        sbSql.Append("              A.ShainCode, ")
        sbSql.Append("              A.KanriID, ")
        sbSql.Append("              A.StartYmd, ")
        sbSql.Append("              A.EndYmd ")
        sbSql.Append("        FROM M_NkyShainInfo A ")
        sbSql.Append("        INNER JOIN M_NkyShainHoken C ")
        sbSql.Append("                  ON A.JimushoID = C.JimushoID ")
        sbSql.Append("                  AND A.NaibuID = C.NaibuID ")
        sbSql.Append("                  AND A.KanriID = C.KanriID ")
        sbSql.Append("                  AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        sbSql.Append("        INNER JOIN M_NkyShainShoyoShikyubi D ")
        sbSql.Append("                  ON A.JimushoID = D.JimushoID ")
        sbSql.Append("                  AND A.NaibuID = D.NaibuID ")
        sbSql.Append("                  AND A.KanriID = D.KanriID ")
        sbSql.Append("                  AND D.Tsuki = 0 ")
        sbSql.Append("                  AND D.Kai = @Kai ")
        ' The D filter uses GyomuDate where SelectShainInfo uses ShiyoBI, so the two methods can
        ' select different payment-date rows when the two dates differ.
        sbSql.Append("                  AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sbSql.Append("        INNER JOIN (SELECT E1.JimushoID, E1.NaibuID, E1.KanriID ")
        sbSql.Append("                    FROM M_NkyShainKanyuRireki E1 ")
        sbSql.Append("                    INNER JOIN M_NkyShainHoken E2 ")
        sbSql.Append("                               ON E1.JimushoID = E2.JimushoID ")
        sbSql.Append("                               AND E1.NaibuID = E2.NaibuID ")
        sbSql.Append("                               AND E1.KanriID = E2.KanriID ")
        sbSql.Append("                               AND @GyomuDate BETWEEN E2.StartYmd AND E2.EndYmd ")
        sbSql.Append("                    INNER JOIN M_NkyShainShoyoShikyubi E3 ")
        sbSql.Append("                               ON E1.JimushoID = E3.JimushoID ")
        sbSql.Append("                               AND E1.NaibuID = E3.NaibuID ")
        sbSql.Append("                               AND E1.KanriID = E3.KanriID ")
        sbSql.Append("                               AND E3.Tsuki = 0 ")
        sbSql.Append("                               AND E3.Kai = @Kai ")
        sbSql.Append("                               AND @GyomuDate BETWEEN E3.StartYmd AND E3.EndYmd ")
        ' The eligibility rule matches SelectShainInfo except in the HokenShubetsu 3 branch. Here
        ' the Kounen acquisition and loss dates are always tested, and ShoyoAge70 has no effect.
        sbSql.Append("                    WHERE ((E1.HokenShubetsu = 1 ")
        sbSql.Append("                            AND (E2.KenpoShutokuYmd is null or CONVERT(char(8), E2.KenpoShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                            AND (E2.KenpoSoshitsuYmd is null or CONVERT(char(8), E2.KenpoSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112))) ")
        sbSql.Append("                           OR (E1.HokenShubetsu = 3 ")
        sbSql.Append("                               AND (E2.KounenShutokuYmd is null or CONVERT(char(8), E2.KounenShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                               AND (E2.KounenSoshitsuYmd is null or CONVERT(char(8), E2.KounenSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112)))) ")
        sbSql.Append("                          AND E1.HihokenshaKbn = 1 ")
        sbSql.Append("                          AND (E1.ShikakuShutokuKbn = '1' OR E1.ShikakuShutokuKbn = '2') ")
        sbSql.Append("                          AND @GyomuDate BETWEEN E1.StartYmd AND E1.EndYmd ")
        ' One E row per employee keeps TABLE1 free of repeated employees, and so keeps the count
        ' exact.
        sbSql.Append("                    GROUP BY E1.JimushoID, E1.NaibuID, E1.KanriID) AS E ")
        sbSql.Append("                   ON A.JimushoID = E.JimushoID ")
        sbSql.Append("                   AND A.NaibuID = E.NaibuID ")
        sbSql.Append("                   AND A.KanriID = E.KanriID ")
        sbSql.Append("        WHERE ")
        sbSql.Append("            A.JimushoID = @JimushoID ")
        sbSql.Append("            AND A.NaibuID = @NaibuID ")

        '範囲指定
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode >= " & " @JigyoshoFrom ")
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode <= " & "@JigyoshoTo")
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode >= " & "@BukaCodeFrom ")
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode <= " & "@BukaCodeTo ")
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode >= " & "@ShainFrom ")
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode <= " & "@ShainTo ")
            End If
        End If

        ' The same range and list fragments as in SelectShainInfo are appended here. The parameter
        ' blocks further down must stay in step with them.
        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            If (1 = commonInfo.SelectList.Length) Then
                sbSql.Append("   AND (A.KanriID = @KanriIDList" & (NullReplace.NStr(0)) & ")")
            Else
                sbSql.Append("AND (")
                For s As Integer = 0 To commonInfo.SelectList.Length - 1
                    If (s = commonInfo.SelectList.Length - 1) Then
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ")")
                    Else
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ") OR")
                    End If
                Next
                sbSql.Append(")")
            End If
        End If

        ' The employee row must be valid on GyomuDate. SQL Server requires an alias for a derived
        ' table, which is why it is named TABLE1.
        sbSql.Append("          AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        sbSql.Append("   ) TABLE1")

        ' JigyoshoCode sits in the outer select only when this GROUP BY is also added. The two
        ' OrderJigyosyo checks must change together, or the SQL becomes invalid.
        If OrderJigyosyo Then
            sbSql.Append(" GROUP BY JigyoshoCode ")
        End If

        Dim sql As String = sbSql.ToString()

        'パラメータ設定

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@Kai", Kai)
        Params.Add("@ShikyuGetu", ShikyuGetu.PadLeft(2, "0"c))

        ' These conditions mirror the range and list blocks of this method's SQL, with the same
        ' trimming, so each placeholder has a value.
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                Params.Add("@JigyoshoFrom", (NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd())
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                Params.Add("@JigyoshoTo", (NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd())
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                Params.Add("@BukaCodeFrom", (NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd())
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                Params.Add("@BukaCodeTo", (NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd())
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                Params.Add("@ShainFrom", (NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd())
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                Params.Add("@ShainTo", (NullReplace.NStr(commonInfo.ShainTo)).TrimEnd())
            End If
        End If

        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            For s As Integer = 0 To commonInfo.SelectList.Length - 1
                Params.Add("@KanriIDList" & (NullReplace.NStr(s)), commonInfo.SelectList(s))
            Next
        End If

        ' The connection choice follows SelectShainInfo: the caller's connection and transaction
        ' when given, otherwise the overload without them.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, Params, AddressOf GetCountOfHokenshaDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, Params, AddressOf GetCountOfHokenshaDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Supplies the empty DataSet with a table named SelectCountOfHokenshaTbl for the count result.
    ''' </summary>
    Private Function GetCountOfHokenshaDataSet() As DataSet
        'DataSetにDataTable追加（テーブル名：SelectCountOfHokenshaTbl）
        Dim rtnDS As New DataSet
        rtnDS.Tables.Add("SelectCountOfHokenshaTbl")

        Return rtnDS
    End Function

    ''' <summary>
    ''' Counts employees with a positive HoushuShukeiTaisho for this Kai whose payment date falls in
    ''' month ShikyuGetu, and totals that amount. The result is one row, or one row per
    ''' JigyoshoCode. The same filters and GyomuDate date checks as GetCountOfHokensha apply.
    ''' </summary>
    Public Function GetTotalShikyu(ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   ByVal GyomuDate As String, _
                                   ByVal Kai As String, _
                                   ByVal ShikyuGetu As String, _
                                   ByVal SougakuFlg As String, _
                                   ByVal commonInfo As NkyCommonSelectCustomInfo, _
                                   ByVal OrderJigyosyo As Boolean, _
                                   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0) As DataSet
        'パラメータオブジェクト作成
        Dim Params As New ParameterCollection

        '文字列オブジェクト作成
        '検索用SQLクエリの編集
        Dim sbSql As New StringBuilder

        ' 総額フラグが1：千円未満切り捨て
        If NullReplace.NStr(SougakuFlg) = "1" Then
            ' Each row's amount is floored to whole thousands before summing, and the sum is then
            ' scaled back. For example, 1,500 and 2,700 become 1 + 2 = 3, giving 3,000, where the
            ' plain sum would be 4,200.
            sbSql.Append("  SELECT COUNT(*) AS SU, SUM(floor(ISNULL(F.HoushuShukeiTaisho, 0) / 1000)) * 1000 AS KINGAKU ")
        Else
            ' Any value of SougakuFlg other than "1" gives the exact sum. When no rows qualify and
            ' there is no grouping, SUM returns NULL while SU is 0.
            sbSql.Append("  SELECT COUNT(*) AS SU, SUM(ISNULL(F.HoushuShukeiTaisho, 0)) AS KINGAKU ")
        End If

        ' The JigyoshoCode column is valid only together with the GROUP BY added after the derived
        ' table. Both depend on the same OrderJigyosyo flag.
        If OrderJigyosyo Then
            sbSql.Append("  , JigyoshoCode ")
        End If

        sbSql.Append("  FROM ( ")
        sbSql.Append("       SELECT A.JimushoID, ")
        sbSql.Append("              A.NaibuID, ")
        sbSql.Append("              A.KanriID, ")
        sbSql.Append("              A.JigyoshoCode, ")
        sbSql.Append("              A.BukaCode, ")
        sbSql.Append("              A.ShainCode, ")
        sbSql.Append("              A.StartYmd, ")
        sbSql.Append("              A.EndYmd, ")
        sbSql.Append("              B.HoushuShukeiTaisho AS HoushuShukeiTaisho ")
        sbSql.Append("       FROM M_NkyShainInfo A")
        ' An INNER JOIN here, unlike the LEFT JOIN in SelectShainInfo: employees without a Tsuki 0
        ' detail row for this Kai are left out entirely.
        sbSql.Append("       INNER JOIN T_NkyShoyoMeisai B ")
        sbSql.Append("              ON A.JimushoID = B.JimushoID ")
        sbSql.Append("              AND A.NaibuID = B.NaibuID ")
        sbSql.Append("              AND A.KanriID = B.KanriID ")
        sbSql.Append("              AND B.Tsuki = 0 ")
        sbSql.Append("              AND B.Kai = @Kai ")
        sbSql.Append("      INNER JOIN M_NkyShainHoken C ")
        sbSql.Append("              ON A.JimushoID = C.JimushoID ")
        sbSql.Append("              AND A.NaibuID = C.NaibuID ")
        sbSql.Append("              AND A.KanriID = C.KanriID ")
        sbSql.Append("              AND @GyomuDate BETWEEN C.StartYmd AND C.EndYmd ")
        sbSql.Append("      INNER JOIN M_NkyShainShoyoShikyubi D ")
        sbSql.Append("              ON A.JimushoID = D.JimushoID ")
        sbSql.Append("              AND A.NaibuID = D.NaibuID ")
        sbSql.Append("              AND A.KanriID = D.KanriID ")
        ' As in GetCountOfHokensha, the payment-date row is chosen by GyomuDate, not by a separate
        ' ShiyoBI.
        sbSql.Append("              AND D.Tsuki = '0' ")
        sbSql.Append("              AND D.Kai = @Kai ")
        sbSql.Append("              AND @GyomuDate BETWEEN D.StartYmd AND D.EndYmd ")
        sbSql.Append("      INNER JOIN (SELECT E1.JimushoID, E1.NaibuID, E1.KanriID ")
        sbSql.Append("                  FROM M_NkyShainKanyuRireki E1 ")
        sbSql.Append("                  INNER JOIN M_NkyShainHoken E2 ")
        sbSql.Append("                             ON E1.JimushoID = E2.JimushoID ")
        sbSql.Append("                             AND E1.NaibuID = E2.NaibuID ")
        sbSql.Append("                             AND E1.KanriID = E2.KanriID ")
        sbSql.Append("                             AND @GyomuDate BETWEEN E2.StartYmd AND E2.EndYmd ")
        sbSql.Append("                  INNER JOIN M_NkyShainShoyoShikyubi E3 ")
        sbSql.Append("                             ON E1.JimushoID = E3.JimushoID ")
        sbSql.Append("                             AND E1.NaibuID = E3.NaibuID ")
        sbSql.Append("                             AND E1.KanriID = E3.KanriID ")
        sbSql.Append("                             AND E3.Tsuki = 0 ")
        sbSql.Append("                             AND E3.Kai = @Kai ")
        sbSql.Append("                             AND @GyomuDate BETWEEN E3.StartYmd AND E3.EndYmd ")
        ' The eligibility rule is identical to GetCountOfHokensha, including the absence of the
        ' ShoyoAge70 alternative.
        sbSql.Append("                  WHERE ((E1.HokenShubetsu = 1 ")
        sbSql.Append("                          AND (E2.KenpoShutokuYmd is null or CONVERT(char(8), E2.KenpoShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                          AND (E2.KenpoSoshitsuYmd is null or CONVERT(char(8), E2.KenpoSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112))) ")
        sbSql.Append("                         OR (E1.HokenShubetsu = 3 ")
        sbSql.Append("                             AND (E2.KounenShutokuYmd is null or CONVERT(char(8), E2.KounenShutokuYmd, 112) <= CONVERT(char(8), E3.Shikyubi, 112)) ")
        sbSql.Append("                             AND (E2.KounenSoshitsuYmd is null or CONVERT(char(8), E2.KounenSoshitsuYmd, 112) > CONVERT(char(8), E3.Shikyubi, 112)))) ")
        sbSql.Append("                        AND E1.HihokenshaKbn = 1 ")
        sbSql.Append("                        AND (E1.ShikakuShutokuKbn = '1' OR E1.ShikakuShutokuKbn = '2') ")
        sbSql.Append("                        AND @GyomuDate BETWEEN E1.StartYmd AND E1.EndYmd ")
        sbSql.Append("                  GROUP BY E1.JimushoID, E1.NaibuID, E1.KanriID) AS E ")
        sbSql.Append("                 ON A.JimushoID = E.JimushoID ")
        sbSql.Append("                 AND A.NaibuID = E.NaibuID ")
        sbSql.Append("                 AND A.KanriID = E.KanriID ")
        sbSql.Append("      WHERE ")
        sbSql.Append("            A.JimushoID = @JimushoID ")
        sbSql.Append("            AND A.NaibuID = @NaibuID ")

        '範囲指定
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode >= " & " @JigyoshoFrom ")
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode <= " & "@JigyoshoTo")
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode >= " & "@BukaCodeFrom ")
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode <= " & "@BukaCodeTo ")
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode >= " & "@ShainFrom ")
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode <= " & "@ShainTo ")
            End If
        End If

        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            If (1 = commonInfo.SelectList.Length) Then
                sbSql.Append("   AND (A.KanriID = @KanriIDList" & (NullReplace.NStr(0)) & ")")
            Else
                sbSql.Append("AND (")
                For s As Integer = 0 To commonInfo.SelectList.Length - 1
                    If (s = commonInfo.SelectList.Length - 1) Then
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ")")
                    Else
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ") OR")
                    End If
                Next
                sbSql.Append(")")
            End If
        End If

        ' The employee must be valid on GyomuDate, and only positive amounts count. The ISNULL in
        ' the outer SUM therefore never sees a NULL from these rows.
        sbSql.Append(" AND @GyomuDate BETWEEN A.StartYmd AND A.EndYmd ")
        sbSql.Append(" AND B.HoushuShukeiTaisho > 0 ")

        ' 支給月の指定がされた時、対象者を絞る
        sbSql.Append(" AND SUBSTRING(CONVERT(CHAR(8),D.Shikyubi, 112),5,2) = @ShikyuGetu ")

        ' This alias F names the derived table read by the outer SELECT's F.HoushuShukeiTaisho. It
        ' is unrelated to the alias F used in SelectShainInfo.
        sbSql.Append("   ) F ")

        '事業所ごとに集計するか
        If OrderJigyosyo Then
            ' With grouping, a JigyoshoCode that has no qualifying rows produces no row at all,
            ' not a zero row.
            sbSql.Append(" GROUP BY JigyoshoCode ")
        End If

        Dim sql As String = sbSql.ToString()

        'パラメータ設定

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@Kai", Kai)
        ' The two-digit padding matches the month substring of D.Shikyubi. For example, "12" stays
        ' "12" and "3" becomes "03".
        Params.Add("@ShikyuGetu", ShikyuGetu.PadLeft(2, "0"c))

        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                Params.Add("@JigyoshoFrom", (NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd())
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                Params.Add("@JigyoshoTo", (NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd())
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                Params.Add("@BukaCodeFrom", (NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd())
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                Params.Add("@BukaCodeTo", (NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd())
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                Params.Add("@ShainFrom", (NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd())
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                Params.Add("@ShainTo", (NullReplace.NStr(commonInfo.ShainTo)).TrimEnd())
            End If
        End If

        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            For s As Integer = 0 To commonInfo.SelectList.Length - 1
                Params.Add("@KanriIDList" & (NullReplace.NStr(s)), commonInfo.SelectList(s))
            Next
        End If

        ' The connection choice follows the other methods: the caller's connection and transaction
        ' when given, otherwise the overload without them.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, Params, AddressOf GetTotalShikyuDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, Params, AddressOf GetTotalShikyuDataSet, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 支給総額の戻り値としてのDataSet（中身は空）を返す
    ''' </summary>
    ''' <returns>支給総額の戻り値としてのDataSet（空）</returns>
    Private Function GetTotalShikyuDataSet() As DataSet
        'DataSetにDataTable追加（テーブル名：GetTotalShikyuDataSetTbl）
        Dim rtnDS As New DataSet
        ' Supplies the empty DataSet with a table named GetTotalShikyuDataSetTbl for the totals
        ' result.
        rtnDS.Tables.Add("GetTotalShikyuDataSetTbl")

        Return rtnDS
    End Function

    ''' <summary>
    ''' Lists the JigyoshoCode values of the employees selected by the same range or list filter
    ''' whose M_NkyShainInfo row is valid on ShiyoBI. No insurance, enrollment or bonus tables are
    ''' involved.
    ''' </summary>
    Public Function SelectJigyoshoInfo(ByVal JimushoID As String, _
                                       ByVal NaibuID As Integer, _
                                       ByVal GyomuDate As String, _
                                       ByVal ShiyoBI As String, _
                                       ByVal Kai As String, _
                                       ByVal ShikyuGetu As String, _
                                       ByVal commonInfo As NkyCommonSelectCustomInfo, _
                                       ByVal OrderJigyosyo As Boolean, _
                                       Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                       Optional ByVal DataVersion As Integer = 0) As DataSet
        'パラメータオブジェクト作成
        Dim Params As New ParameterCollection

        '文字列オブジェクト作成
        '検索用SQLクエリの編集
        Dim sbSql As New StringBuilder
        ' DISTINCT returns each code once. There is no ORDER BY, so the row order is not
        ' specified.
        sbSql.Append("  SELECT DISTINCT A.JigyoshoCode AS JigyoshoCode ")
        sbSql.Append("  FROM M_NkyShainInfo A ")
        sbSql.Append("  WHERE A.JimushoID = @JimushoID ")
        sbSql.Append("        AND A.NaibuID = @NaibuID ")

        '範囲指定
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode >= " & " @JigyoshoFrom ")
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                sbSql.Append("  AND A.JigyoshoCode <= " & "@JigyoshoTo")
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode >= " & "@BukaCodeFrom ")
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                sbSql.Append("  AND A.BukaCode <= " & "@BukaCodeTo ")
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode >= " & "@ShainFrom ")
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                sbSql.Append("  AND A.ShainCode <= " & "@ShainTo ")
            End If
        End If

        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            If (1 = commonInfo.SelectList.Length) Then
                sbSql.Append("   AND (A.KanriID = @KanriIDList" & (NullReplace.NStr(0)) & ")")
            Else
                sbSql.Append("AND (")
                For s As Integer = 0 To commonInfo.SelectList.Length - 1
                    If (s = commonInfo.SelectList.Length - 1) Then
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ")")
                    Else
                        sbSql.Append("   (A.KanriID = @KanriIDList" & (NullReplace.NStr(s)) & ") OR")
                    End If
                Next
                sbSql.Append(")")
            End If
        End If

        ' The ShiyoBI validity test is the same one SelectShainInfo applies to A, so the codes
        ' come from the same set of employee rows before the insurance and payment filters.
        sbSql.Append(" AND @ShiyoBI BETWEEN A.StartYmd AND A.EndYmd ")

        Dim sql As String = sbSql.ToString()

        'パラメータ設定

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@GyomuDate", GyomuDate)
        Params.Add("@ShiyoBI", ShiyoBI)
        Params.Add("@Kai", Kai)
        Params.Add("@ShikyuGetu", ShikyuGetu.PadLeft(2, "0"c))


        ' The range and list parameter blocks below mirror the SQL blocks of this method, so each
        ' emitted placeholder receives its trimmed value.
        If BY_RANGE.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) Then
            ' 事業所From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd()) Then
                Params.Add("@JigyoshoFrom", (NullReplace.NStr(commonInfo.JigyoshoFrom)).TrimEnd())
            End If
            ' 事業所To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd()) Then
                Params.Add("@JigyoshoTo", (NullReplace.NStr(commonInfo.JigyoshoTo)).TrimEnd())
            End If
            ' 部課From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd()) Then
                Params.Add("@BukaCodeFrom", (NullReplace.NStr(commonInfo.BukaCodeFrom)).TrimEnd())
            End If
            ' 部課To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd()) Then
                Params.Add("@BukaCodeTo", (NullReplace.NStr(commonInfo.BukaCodeTo)).TrimEnd())
            End If
            ' 社員From
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd()) Then
                Params.Add("@ShainFrom", (NullReplace.NStr(commonInfo.ShainFrom)).TrimEnd())
            End If
            ' 社員To
            If Not String.Empty.Equals((NullReplace.NStr(commonInfo.ShainTo)).TrimEnd()) Then
                Params.Add("@ShainTo", (NullReplace.NStr(commonInfo.ShainTo)).TrimEnd())
            End If
        End If

        If BY_PERSON.Equals((NullReplace.NStr(commonInfo.Kobetsu)).TrimEnd()) AndAlso Not commonInfo.SelectList Is Nothing AndAlso 0 <> commonInfo.SelectList.Length Then
            For s As Integer = 0 To commonInfo.SelectList.Length - 1
                Params.Add("@KanriIDList" & (NullReplace.NStr(s)), commonInfo.SelectList(s))
            Next
        End If

        ' The shared GetShainInfoDataSet factory is used, so the result table here is also named
        ' ShainInfoTbl.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, Params, AddressOf GetShainInfoDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, Params, AddressOf GetShainInfoDataSet, DataVersion)
        End If
    End Function

End Class

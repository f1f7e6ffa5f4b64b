' Builds and runs one parameterized SQL query listing, for an office and internal ID on a given
' date, each employee's payroll rows: unit-price items, payment items with a computed commuting
' amount, and deduction items. SelectPrintData joins four SELECT branches with UNION. Each branch
' ends with the same employee filter, picked by the selection's Kobetsu value, and parameters are
' then added for exactly the placeholders the branches used. Filter bounds pass from the SQL step
' to the parameter step through instance fields, so both steps rely on identical emptiness checks.
' The query runs through the inherited ExecSelect, with GetPrintDataDataSet passed by AddressOf.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library


''' <summary>
''' PAP05F100給与情報出力ダックスクラス
''' <remarks>
''' 
''' 作成日　　：　2010/10/15
''' </remarks>
''' </summary>
''' <history>
'''     <para>Up Date 2011/09/08
''' 　　　　　　　メソッド SelectPrintData() を更新
''' </para>
'''   　<para>Up Date 2017.08.30 for VS2013
'''   </para>
''' </history>
<Attribute.ClassVersionAttribute("1.2.0")> Public Class NkyKyuyoInfoOutputDac
    Inherits DacBase

#Region "===変数定義==="
    Private Const ACTION_KBN_2 As Integer = 2
    ''' <summary>
    ''' Kobetsu value that selects range filtering. Each non-empty From or To bound on office-site
    ''' code, department code and employee code adds one comparison to every branch.
    ''' </summary>
    Private Const STR_BY_PERSON_HANI As String = "範囲指定"
    ''' <summary>
    ''' Kobetsu value that selects filtering by a list of KanriID values taken from SelectList. It
    ''' applies only when that list has at least one entry.
    ''' </summary>
    Private Const STR_BY_PERSON_KOBETU As String = "個別指定"
    Private Const STR_CONMA As String = ","
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"

    ''' <summary>
    ''' Set from the selection info at the start of each SelectPrintData call. It is compared
    ''' against the two mode constants in every branch and again in the parameter step.
    ''' </summary>
    Private kobetsu As String = String.Empty
    ''' <summary>
    ''' These six bounds are overwritten in each branch's range block during a range call and read
    ''' afterwards when parameters are added. In other modes they are not read, so values left from
    ''' an earlier call have no effect.
    ''' </summary>
    Private jigyoshoCodeFrom As String = String.Empty
    Private jigyoshoCodeTo As String = String.Empty
    Private bukaCodeFrom As String = String.Empty
    Private bukaCodeTo As String = String.Empty
    Private shainCodeFrom As String = String.Empty
    Private shainCodeTo As String = String.Empty
    Private selectList As String = String.Empty
#End Region

#Region "===プロパティ定義==="
#End Region

#Region "===SELECT==="
    ''' <summary>
    ''' 印刷対象データを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所Id</param>
    ''' <param name="NaibuID">内部Id</param>
    ''' <param name="TekiyoYMD">適用日付</param>
    ''' <param name="commonSelectCustomInfo">選択されたデータ</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <returns>データテーブル</returns>
    ''' <remarks>
    ''' 2009/01/30
    ''' Up Date 2011/09/08
    ''' </remarks>
    Public Function SelectPrintData(ByVal JimushoID As String, _
                                    ByVal NaibuID As Integer, _
                                    ByVal TekiyoYMD As String, _
                                    ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim sql As String
        ' Collects the named values for every @ placeholder. It must end up with one entry for
        ' each placeholder appended below, no more and no fewer.
        Dim commandParameters As New DacBase.ParameterCollection

        ' Read once here, and every later mode decision in this call uses this stored value, so
        ' the SQL text and the parameters always follow the same mode.
        kobetsu = commonSelectCustomInfo.Kobetsu

        '基本型共通
        Dim strSelectHead As New Text.StringBuilder

        ' First branch, tagged TableKbn '1', pairs employee master rows with their unit-price
        ' items. UNION pairs columns by position, so all four branches must list the same number
        ' of columns in this order, and the result columns take the names given in this branch.
        strSelectHead.Append("(SELECT A.JimushoID          AS JimushoIDA, ")
        strSelectHead.Append("       A.NaibuID            AS NaibuIDA, ")
        strSelectHead.Append("       A.StartYmd           AS StartYmdA, ")
        strSelectHead.Append("       A.EndYmd             AS EndYmdA, ")
        strSelectHead.Append("       A.KanriID            AS KanriIDA, ")
        strSelectHead.Append("       A.ZeigakuhyoKbn      AS ZeigakuhyoKbnA, ")
        strSelectHead.Append("       A.ShainCode          AS ShainCodeA, ")
        strSelectHead.Append("       A.ShainName          AS ShainNameA, ")
        strSelectHead.Append("       A.BukaCode           AS BukaCodeA, ")
        strSelectHead.Append("       A.KoyouKbnID         AS KoyouKbnIDA, ")
        strSelectHead.Append("       B.BukaCode           AS BukaCodeB, ")
        strSelectHead.Append("       B.BukaName           AS BukaNameB, ")
        strSelectHead.Append("       C.KoyouKbnID         AS KoyouKbnIDC, ")
        strSelectHead.Append("       C.KoyouKbnName       AS KoyouKbnNameC, ")
        strSelectHead.Append("       D.KanriID            AS KanriID_2, ")
        strSelectHead.Append("       D.KoumokuKbn         AS KoumokuKbn, ")
        strSelectHead.Append("       D.KoumokuID          AS KoumokuID_1, ")
        strSelectHead.Append("       D.KoumokuKeisanKbn   AS KoumokuKeisanKbn, ")
        strSelectHead.Append("       D.Tanka              AS KinGaku, ")
        strSelectHead.Append("       E.KoumokuID          AS KoumokuID_2, ")
        strSelectHead.Append("       E.KoumokuName        AS KoumokuName, ")
        strSelectHead.Append("       E.KeisanShikiUseFlg  AS KeisanShikiUseFlg, ")
        ' Columns this source lacks are filled with NULL so the column count and positions stay
        ' aligned with the other branches.
        strSelectHead.Append("       NULL                 AS KoumokuZokuseiCode, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn    AS ShoteiRoudouKbn, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn2    AS ShoteiRoudouKbn2, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn3    AS ShoteiRoudouKbn3, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn4    AS ShoteiRoudouKbn4, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn5    AS ShoteiRoudouKbn5, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn6    AS ShoteiRoudouKbn6, ")
        strSelectHead.Append("       E.ShoteiRoudouKbn7    AS ShoteiRoudouKbn7, ")
        strSelectHead.Append("       NULL                 AS KeisanTableUseFlg, ")
        ' TableKbn tells which branch a row came from: '1' here, '2' for payment items and '3' for
        ' both deduction branches.
        strSelectHead.Append("       '1'                  AS TableKbn ")
        strSelectHead.Append("  FROM M_NkyShainInfo A ")
        strSelectHead.Append("  LEFT JOIN M_NkyBuka B ")
        strSelectHead.Append("       ON A.JimushoID = B.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = B.NaibuID ")
        strSelectHead.Append("       AND A.BukaCode = B.BukaCode ")
        ' Each joined master is limited to the record valid on @TekiyoYMD. Because these are LEFT
        ' JOINs, a missing department or employment-class record leaves those columns NULL instead
        ' of dropping the employee.
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN B.StartYmd AND B.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyKoyouKbn C ")
        strSelectHead.Append("       ON A.JimushoID = C.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = C.NaibuID ")
        strSelectHead.Append("       AND A.KoyouKbnID =C.KoyouKbnID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN C.StartYmd AND C.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyShainKyuyoTanka D ")
        strSelectHead.Append("       ON A.JimushoID = D.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = D.NaibuID ")
        strSelectHead.Append("       AND A.KanriID = D.KanriID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN D.StartYmd AND D.EndYmd ) ")
        ' Takes two characters starting at position 5 of the date string as the month. For a date
        ' of 20110908 that is 09, converted to 9, so only month-9 rows match; the date is
        ' therefore expected as year-month-day digits.
        strSelectHead.Append("       AND D.Tsuki = convert(INT,SUBSTRING(@TekiyoYMD, 5, 2)) ")
        ' Only rows with Kai '1' are joined, so no other Kai value of the month contributes.
        strSelectHead.Append("       AND D.Kai = '1' ")
        ' The item master is joined through D, not A. When an employee has no unit-price row for
        ' the month, both D and E columns are NULL while the employee row is still returned.
        strSelectHead.Append("LEFT JOIN M_NkyKyuyoTanka E ")
        strSelectHead.Append("          ON  D.JimushoID =  E.JimushoID ")
        strSelectHead.Append("          AND D.NaibuID = E.NaibuID ")
        strSelectHead.Append("          AND D.KoumokuID = E.KoumokuID ")
        strSelectHead.Append("          AND D.KoumokuKbn = E.KoumokuKbn ")
        strSelectHead.Append("          AND ( @TekiyoYMD BETWEEN E.StartYmd AND E.EndYmd ) ")
        ' Base condition shared by all branches: the employee record is valid on the date and
        ' belongs to the requested office and internal ID.
        strSelectHead.Append(" WHERE (@TekiyoYMD BETWEEN A.StartYmd AND A.EndYmd ) ")
        strSelectHead.Append("         AND A.JimushoID =  @JimushoID ")
        strSelectHead.Append("         AND A.NaibuID = @NaibuID ")

        ' Employee filter, repeated verbatim at the end of each of the four branches because each
        ' SELECT has its own WHERE. A change here must be copied to the other three blocks and to
        ' the parameter step.
        If STR_BY_PERSON_HANI.Equals(kobetsu) Then
            jigyoshoCodeFrom = commonSelectCustomInfo.JigyoshoFrom
            jigyoshoCodeTo = commonSelectCustomInfo.JigyoshoTo
            bukaCodeFrom = commonSelectCustomInfo.BukaCodeFrom
            bukaCodeTo = commonSelectCustomInfo.BukaCodeTo
            shainCodeFrom = commonSelectCustomInfo.ShainFrom
            shainCodeTo = commonSelectCustomInfo.ShainTo

            ' Only non-empty bounds add a condition, so an empty From leaves the lower end open.
            ' String.Empty.Equals returns False for Nothing, so a Nothing bound still adds its
            ' condition.
            If Not String.Empty.Equals(jigyoshoCodeFrom) Then
                strSelectHead.Append("   AND A.JigyoshoCode >= @jigyoshoCodeFrom ")
            End If

            If Not String.Empty.Equals(jigyoshoCodeTo) Then
                strSelectHead.Append("   AND A.JigyoshoCode <= @jigyoshoCodeTo ")
            End If

            If Not String.Empty.Equals(bukaCodeFrom) Then
                strSelectHead.Append("   AND A.BukaCode >= @bukaCodeFrom ")
            End If

            If Not String.Empty.Equals(bukaCodeTo) Then
                strSelectHead.Append("   AND A.BukaCode <= @bukaCodeTo ")
            End If

            If Not String.Empty.Equals(shainCodeFrom) Then
                strSelectHead.Append("   AND A.ShainCode >= @shainCodeFrom ")
            End If

            If Not String.Empty.Equals(shainCodeTo) Then
                strSelectHead.Append("   AND A.ShainCode <= @shainCodeTo ")
            End If
        ElseIf STR_BY_PERSON_KOBETU.Equals(kobetsu) AndAlso 0 <> commonSelectCustomInfo.SelectList.Length Then
            ' A single entry gets a plain equality against the name built for index 0.
            If 1 = commonSelectCustomInfo.SelectList.Length Then
                '個別が１つの場合の対応
                strSelectHead.Append("   AND (A.KanriID = @selectList" + NStr(0) + ")")
            Else
                ' Several entries are joined by OR inside one outer parenthesis so they combine
                ' with the earlier AND conditions as a single term. For three entries the text
                ' reads AND ( (A.KanriID = p0) OR (A.KanriID = p1) OR (A.KanriID = p2) ), where p0
                ' to p2 are the names built for indexes 0 to 2.
                strSelectHead.Append("AND (")
                For index As Integer = 0 To commonSelectCustomInfo.SelectList.Length - 1
                    ' The last entry gets no trailing OR, which keeps the expression well formed.
                    If index = commonSelectCustomInfo.SelectList.Length - 1 Then
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ")")
                    Else
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ") OR")
                    End If
                Next
                strSelectHead.Append(")")
            End If
        End If

        ' Closes the first branch's parenthesis. The UNION that follows also removes rows that are
        ' identical, whether across or within branches.
        strSelectHead.Append(" ) ")
        strSelectHead.Append("UNION ")
        ' Second branch, tagged '2', lists payment items from M_NkyShainKyuyoShikyu, plus a
        ' per-employee commuting-pass total from the derived table T.
        strSelectHead.Append("(SELECT A.JimushoID          AS JimushoIDA, ")
        strSelectHead.Append("       A.NaibuID            AS NaibuIDA, ")
        strSelectHead.Append("       A.StartYmd           AS StartYmdA, ")
        strSelectHead.Append("       A.EndYmd             AS EndYmdA, ")
        strSelectHead.Append("       A.KanriID            AS KanriIDA, ")
        strSelectHead.Append("       A.ZeigakuhyoKbn      AS ZeigakuhyoKbnA, ")
        strSelectHead.Append("       A.ShainCode          AS ShainCodeA, ")
        strSelectHead.Append("       A.ShainName          AS ShainNameA, ")
        strSelectHead.Append("       A.BukaCode           AS BukaCodeA, ")
        strSelectHead.Append("       A.KoyouKbnID         AS KoyouKbnIDA, ")
        strSelectHead.Append("       B.BukaCode           AS BukaCodeB, ")
        strSelectHead.Append("       B.BukaName           AS BukaNameB, ")
        strSelectHead.Append("       C.KoyouKbnID         AS KoyouKbnIDC, ")
        strSelectHead.Append("       C.KoyouKbnName       AS KoyouKbnNameC, ")
        strSelectHead.Append("       F.KanriID            AS KanriID_2, ")
        strSelectHead.Append("       F.KoumokuKbn         AS KoumokuKbn, ")
        strSelectHead.Append("       F.KoumokuID          AS KoumokuID_2, ")
        strSelectHead.Append("       F.KoumokuKeisanKbn   AS KoumokuKeisanKbn, ")
        ' KoumokuID 2 is the only payment item whose amount is computed rather than read from
        ' F.Shikyu. It adds the employee master's two commuting columns and T's pass total, each
        ' NULL treated as 0, at numeric(11,3); for example 5000, NULL and 20000 give 25000.000.
        strSelectHead.Append("     CASE                                     ")
        strSelectHead.Append("       WHEN  F.KoumokuID = 2 THEN ")
        strSelectHead.Append("         ( IsNull(CAST(A.Tsukinhi AS numeric(11,3)), 0) ")
        strSelectHead.Append("          + IsNull(CAST(A.KotsuTsukinhi AS numeric(11,3)), 0) ")
        strSelectHead.Append("          + IsNull(CAST(T.Tsukinhi AS numeric(11,3)), 0) ) ")
        strSelectHead.Append("       ELSE                                     ")
        strSelectHead.Append("         CAST(F.Shikyu AS numeric(11,3)) ")
        strSelectHead.Append("     END AS KinGaku, ")
        strSelectHead.Append("       G.KoumokuID          AS KoumokuID_2, ")
        strSelectHead.Append("       G.KoumokuName        AS KoumokuName, ")
        strSelectHead.Append("       G.KeisanShikiUseFlg  AS KeisanShikiUseFlg, ")
        strSelectHead.Append("       NULL                 AS KoumokuZokuseiCode, ")
        ' The working-hour class columns come only from the unit-price master, so payment rows
        ' carry NULL there.
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn2, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn3, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn4, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn5, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn6, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn7, ")
        ' KeisanTableUseFlg is filled only by this branch; the others supply NULL.
        strSelectHead.Append("       G.KeisanTableUseFlg  AS KeisanTableUseFlg, ")
        strSelectHead.Append("       '2'                  AS TableKbn ")
        strSelectHead.Append("  FROM M_NkyShainInfo A ")
        strSelectHead.Append("  LEFT JOIN M_NkyBuka B ")
        strSelectHead.Append("       ON A.JimushoID = B.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = B.NaibuID ")
        strSelectHead.Append("       AND A.BukaCode = B.BukaCode ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN B.StartYmd AND B.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyKoyouKbn C ")
        strSelectHead.Append("       ON A.JimushoID = C.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = C.NaibuID ")
        strSelectHead.Append("       AND A.KoyouKbnID =C.KoyouKbnID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN C.StartYmd AND C.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyShainKyuyoShikyu F ")
        strSelectHead.Append("       ON A.JimushoID = F.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = F.NaibuID ")
        strSelectHead.Append("       AND A.KanriID = F.KanriID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN F.StartYmd AND F.EndYmd ) ")
        ' Payment rows follow the same date, month and Kai '1' rules as the unit-price rows.
        strSelectHead.Append("       AND F.Tsuki = convert(INT,SUBSTRING(@TekiyoYMD, 5, 2)) ")
        strSelectHead.Append("       AND F.Kai = '1' ")
        strSelectHead.Append("LEFT JOIN M_NkyKyuyoShikyu G ")
        strSelectHead.Append("          ON  F.JimushoID = G.JimushoID ")
        strSelectHead.Append("          AND F.NaibuID = G.NaibuID ")
        strSelectHead.Append("          AND F.KoumokuID = G.KoumokuID ")
        strSelectHead.Append("          AND F.KoumokuKbn = G.KoumokuKbn ")
        strSelectHead.Append("          AND ( @TekiyoYMD BETWEEN G.StartYmd AND G.EndYmd ) ")
        ' Derived table T sums, per office, internal ID and KanriID, each commuting pass valid on
        ' the date as its amount divided by its month count, rounded down. Two passes of 60000
        ' over 6 months and 25000 over 3 months give 10000 + 8333 = 18333.
        strSelectHead.Append("LEFT JOIN  ")
        strSelectHead.Append("   (SELECT  ")
        strSelectHead.Append("       TX.JimushoID,  ")
        strSelectHead.Append("       TX.NaibuID,  ")
        strSelectHead.Append("       TX.KanriID,  ")
        strSelectHead.Append("       SUM(FLOOR( TX.TeikiShikyu / TX.TeikiTsukisu )) AS Tsukinhi  ")
        strSelectHead.Append("   FROM  ")
        strSelectHead.Append("       M_NkyShainTsukinTeiki TX  ")
        strSelectHead.Append("   WHERE  ")
        strSelectHead.Append("       ( @TekiyoYMD BETWEEN TX.StartYmd AND TX.EndYmd )  ")
        strSelectHead.Append("   GROUP BY  ")
        strSelectHead.Append("       TX.JimushoID,  ")
        strSelectHead.Append("       TX.NaibuID,  ")
        strSelectHead.Append("       TX.KanriID  ")
        strSelectHead.Append("   ) T  ")
        strSelectHead.Append("   ON  A.JimushoID = T.JimushoID  ")
        strSelectHead.Append("       AND A.NaibuID = T.NaibuID  ")
        ' As a LEFT JOIN, an employee without a valid pass gets NULL from T, which the CASE above
        ' turns into 0.
        strSelectHead.Append("       AND A.KanriID = T.KanriID ")
        strSelectHead.Append(" WHERE (@TekiyoYMD BETWEEN A.StartYmd AND A.EndYmd ) ")
        strSelectHead.Append("         AND A.JimushoID =  @JimushoID ")
        strSelectHead.Append("         AND A.NaibuID = @NaibuID ")

        ' Same employee filter as the first branch, rebuilt so this branch selects the same
        ' employees.
        If STR_BY_PERSON_HANI.Equals(kobetsu) Then
            jigyoshoCodeFrom = commonSelectCustomInfo.JigyoshoFrom
            jigyoshoCodeTo = commonSelectCustomInfo.JigyoshoTo
            bukaCodeFrom = commonSelectCustomInfo.BukaCodeFrom
            bukaCodeTo = commonSelectCustomInfo.BukaCodeTo
            shainCodeFrom = commonSelectCustomInfo.ShainFrom
            shainCodeTo = commonSelectCustomInfo.ShainTo

            If Not String.Empty.Equals(jigyoshoCodeFrom) Then
                strSelectHead.Append("   AND A.JigyoshoCode >= @jigyoshoCodeFrom ")
            End If

            If Not String.Empty.Equals(jigyoshoCodeTo) Then
                strSelectHead.Append("   AND A.JigyoshoCode <= @jigyoshoCodeTo ")
            End If

            If Not String.Empty.Equals(bukaCodeFrom) Then
                strSelectHead.Append("   AND A.BukaCode >= @bukaCodeFrom ")
            End If

            If Not String.Empty.Equals(bukaCodeTo) Then
                strSelectHead.Append("   AND A.BukaCode <= @bukaCodeTo ")
            End If

            If Not String.Empty.Equals(shainCodeFrom) Then
                strSelectHead.Append("   AND A.ShainCode >= @shainCodeFrom ")
            End If

            If Not String.Empty.Equals(shainCodeTo) Then
                strSelectHead.Append("   AND A.ShainCode <= @shainCodeTo ")
            End If
        ElseIf STR_BY_PERSON_KOBETU.Equals(kobetsu) AndAlso 0 <> commonSelectCustomInfo.SelectList.Length Then
            If 1 = commonSelectCustomInfo.SelectList.Length Then
                '個別が１つの場合の対応
                strSelectHead.Append("   AND (A.KanriID = @selectList" + NStr(0) + ")")
            Else
                strSelectHead.Append("AND (")
                For index As Integer = 0 To commonSelectCustomInfo.SelectList.Length - 1
                    If index = commonSelectCustomInfo.SelectList.Length - 1 Then
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ")")
                    Else
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ") OR")
                    End If
                Next
                strSelectHead.Append(")")
            End If
        End If
        ' Closes the second branch before the next UNION.
        strSelectHead.Append(" ) ")
        strSelectHead.Append("UNION ")
        ' Third branch, tagged '3', lists deduction items with KoumokuID 1 to 4. Their amount is
        ' taken from the employee's rate record R instead of the deduction row.
        strSelectHead.Append("(SELECT A.JimushoID         AS JimushoIDA, ")
        strSelectHead.Append("       A.NaibuID            AS NaibuIDA, ")
        strSelectHead.Append("       A.StartYmd           AS StartYmdA, ")
        strSelectHead.Append("       A.EndYmd             AS EndYmdA, ")
        strSelectHead.Append("       A.KanriID            AS KanriIDA, ")
        strSelectHead.Append("       A.ZeigakuhyoKbn      AS ZeigakuhyoKbnA, ")
        strSelectHead.Append("       A.ShainCode          AS ShainCodeA, ")
        strSelectHead.Append("       A.ShainName          AS ShainNameA, ")
        strSelectHead.Append("       A.BukaCode           AS BukaCodeA, ")
        strSelectHead.Append("       A.KoyouKbnID         AS KoyouKbnIDA, ")
        strSelectHead.Append("       B.BukaCode           AS BukaCodeB, ")
        strSelectHead.Append("       B.BukaName           AS BukaNameB, ")
        strSelectHead.Append("       C.KoyouKbnID         AS KoyouKbnIDC, ")
        strSelectHead.Append("       C.KoyouKbnName       AS KoyouKbnNameC, ")
        strSelectHead.Append("       H.KanriID            AS KanriID_2, ")
        strSelectHead.Append("       H.KoumokuKbn         AS KoumokuKbn, ")
        strSelectHead.Append("       H.KoumokuID          AS KoumokuID_1, ")
        strSelectHead.Append("       H.KoumokuKeisanKbn   AS KoumokuKeisanKbn, ")
        ' The amount comes from R.Hokenryo, matched where the deduction's KoumokuID equals
        ' R.HokenShubetsu. When no rate record is valid on the date, the amount is NULL.
        strSelectHead.Append("       R.Hokenryo           AS KinGaku, ")
        strSelectHead.Append("       I.KoumokuID          AS KoumokuID_2, ")
        strSelectHead.Append("       I.KoumokuName        AS KoumokuName, ")
        strSelectHead.Append("       I.KeisanShikiUseFlg  AS KeisanShikiUseFlg, ")
        strSelectHead.Append("       I.KoumokuZokuseiCode AS KoumokuZokuseiCode, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn2, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn3, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn4, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn5, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn6, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn7, ")
        strSelectHead.Append("       NULL                 AS KeisanTableUseFlg, ")
        strSelectHead.Append("       '3'                  AS TableKbn ")
        strSelectHead.Append("  FROM M_NkyShainInfo A ")
        strSelectHead.Append("  LEFT JOIN M_NkyBuka B ")
        strSelectHead.Append("       ON A.JimushoID = B.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = B.NaibuID ")
        strSelectHead.Append("       AND A.BukaCode = B.BukaCode ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN B.StartYmd AND B.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyKoyouKbn C ")
        strSelectHead.Append("       ON A.JimushoID = C.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = C.NaibuID ")
        strSelectHead.Append("       AND A.KoyouKbnID =C.KoyouKbnID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN C.StartYmd AND C.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyShainKyuyoKojo H ")
        strSelectHead.Append("       ON A.JimushoID = H.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = H.NaibuID ")
        strSelectHead.Append("       AND A.KanriID = H.KanriID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN H.StartYmd AND H.EndYmd ) ")
        strSelectHead.Append("       AND H.Tsuki = convert(INT,SUBSTRING(@TekiyoYMD, 5, 2)) ")
        strSelectHead.Append("       AND H.Kai = '1' ")
        strSelectHead.Append("LEFT JOIN M_NkyKyuyoKojo I ")
        strSelectHead.Append("          ON  H.JimushoID = I.JimushoID ")
        strSelectHead.Append("          AND H.NaibuID = I.NaibuID ")
        strSelectHead.Append("          AND H.KoumokuID = I.KoumokuID ")
        strSelectHead.Append("          AND H.KoumokuKbn = I.KoumokuKbn ")
        strSelectHead.Append("          AND ( @TekiyoYMD BETWEEN I.StartYmd AND I.EndYmd ) ")
        ' If more than one rate record matches for the same item, the deduction row is repeated
        ' once per match.
        strSelectHead.Append("LEFT JOIN M_NkyShainRyoritsu R  ")
        strSelectHead.Append("       ON  A.JimushoID = R.JimushoID  ")
        strSelectHead.Append("       AND A.NaibuID = R.NaibuID  ")
        strSelectHead.Append("       AND A.KanriID = R.KanriID  ")
        strSelectHead.Append("       AND H.KoumokuID = R.HokenShubetsu ")
        strSelectHead.Append("          AND ( @TekiyoYMD BETWEEN R.StartYmd AND R.EndYmd ) ")
        strSelectHead.Append(" WHERE (@TekiyoYMD BETWEEN A.StartYmd AND A.EndYmd ) ")
        strSelectHead.Append("         AND A.JimushoID =  @JimushoID ")
        strSelectHead.Append("         AND A.NaibuID = @NaibuID ")
        ' This test on a LEFT JOINed column drops employees with no matching deduction row for the
        ' month, because a NULL KoumokuID fails both IN and NOT IN. Unlike the first two branches,
        ' such employees do not appear in this branch at all.
        strSelectHead.Append("         AND H.KoumokuID IN(1,2,3,4)  ")
        If STR_BY_PERSON_HANI.Equals(kobetsu) Then
            jigyoshoCodeFrom = commonSelectCustomInfo.JigyoshoFrom
            jigyoshoCodeTo = commonSelectCustomInfo.JigyoshoTo
            bukaCodeFrom = commonSelectCustomInfo.BukaCodeFrom
            bukaCodeTo = commonSelectCustomInfo.BukaCodeTo
            shainCodeFrom = commonSelectCustomInfo.ShainFrom
            shainCodeTo = commonSelectCustomInfo.ShainTo

            If Not String.Empty.Equals(jigyoshoCodeFrom) Then
                strSelectHead.Append("   AND A.JigyoshoCode >= @jigyoshoCodeFrom ")
            End If

            If Not String.Empty.Equals(jigyoshoCodeTo) Then
                strSelectHead.Append("   AND A.JigyoshoCode <= @jigyoshoCodeTo ")
            End If

            If Not String.Empty.Equals(bukaCodeFrom) Then
                strSelectHead.Append("   AND A.BukaCode >= @bukaCodeFrom ")
            End If

            If Not String.Empty.Equals(bukaCodeTo) Then
                strSelectHead.Append("   AND A.BukaCode <= @bukaCodeTo ")
            End If

            If Not String.Empty.Equals(shainCodeFrom) Then
                strSelectHead.Append("   AND A.ShainCode >= @shainCodeFrom ")
            End If

            If Not String.Empty.Equals(shainCodeTo) Then
                strSelectHead.Append("   AND A.ShainCode <= @shainCodeTo ")
            End If
        ElseIf STR_BY_PERSON_KOBETU.Equals(kobetsu) AndAlso 0 <> commonSelectCustomInfo.SelectList.Length Then
            If 1 = commonSelectCustomInfo.SelectList.Length Then
                '個別が１つの場合の対応
                strSelectHead.Append("   AND (A.KanriID = @selectList" + NStr(0) + ")")
            Else
                strSelectHead.Append("AND (")
                For index As Integer = 0 To commonSelectCustomInfo.SelectList.Length - 1
                    If index = commonSelectCustomInfo.SelectList.Length - 1 Then
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ")")
                    Else
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ") OR")
                    End If
                Next
                strSelectHead.Append(")")
            End If
        End If
        strSelectHead.Append(" ) ")
        strSelectHead.Append("UNION ")
        ' Fourth branch, also tagged '3', lists the remaining deduction items, whose amount is the
        ' deduction row's own Kojo value. Together with the third branch, each deduction row that
        ' has a KoumokuID lands in exactly one of the two.
        strSelectHead.Append("(SELECT A.JimushoID         AS JimushoIDA, ")
        strSelectHead.Append("       A.NaibuID            AS NaibuIDA, ")
        strSelectHead.Append("       A.StartYmd           AS StartYmdA, ")
        strSelectHead.Append("       A.EndYmd             AS EndYmdA, ")
        strSelectHead.Append("       A.KanriID            AS KanriIDA, ")
        strSelectHead.Append("       A.ZeigakuhyoKbn      AS ZeigakuhyoKbnA, ")
        strSelectHead.Append("       A.ShainCode          AS ShainCodeA, ")
        strSelectHead.Append("       A.ShainName          AS ShainNameA, ")
        strSelectHead.Append("       A.BukaCode           AS BukaCodeA, ")
        strSelectHead.Append("       A.KoyouKbnID         AS KoyouKbnIDA, ")
        strSelectHead.Append("       B.BukaCode           AS BukaCodeB, ")
        strSelectHead.Append("       B.BukaName           AS BukaNameB, ")
        strSelectHead.Append("       C.KoyouKbnID         AS KoyouKbnIDC, ")
        strSelectHead.Append("       C.KoyouKbnName       AS KoyouKbnNameC, ")
        strSelectHead.Append("       H.KanriID            AS KanriID_2, ")
        strSelectHead.Append("       H.KoumokuKbn         AS KoumokuKbn, ")
        strSelectHead.Append("       H.KoumokuID          AS KoumokuID_1, ")
        strSelectHead.Append("       H.KoumokuKeisanKbn   AS KoumokuKeisanKbn, ")
        strSelectHead.Append("       H.Kojo               AS KinGaku, ")
        strSelectHead.Append("       I.KoumokuID          AS KoumokuID_2, ")
        strSelectHead.Append("       I.KoumokuName        AS KoumokuName, ")
        strSelectHead.Append("       I.KeisanShikiUseFlg  AS KeisanShikiUseFlg, ")
        strSelectHead.Append("       I.KoumokuZokuseiCode AS KoumokuZokuseiCode, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn2, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn3, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn4, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn5, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn6, ")
        strSelectHead.Append("       NULL                 AS ShoteiRoudouKbn7, ")
        strSelectHead.Append("       NULL                 AS KeisanTableUseFlg, ")
        ' This branch uses the same tag as the third branch, so TableKbn alone does not tell the
        ' two deduction sources apart; KoumokuID does.
        strSelectHead.Append("       '3'                  AS TableKbn ")
        strSelectHead.Append("  FROM M_NkyShainInfo A ")
        strSelectHead.Append("  LEFT JOIN M_NkyBuka B ")
        strSelectHead.Append("       ON A.JimushoID = B.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = B.NaibuID ")
        strSelectHead.Append("       AND A.BukaCode = B.BukaCode ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN B.StartYmd AND B.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyKoyouKbn C ")
        strSelectHead.Append("       ON A.JimushoID = C.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = C.NaibuID ")
        strSelectHead.Append("       AND A.KoyouKbnID =C.KoyouKbnID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN C.StartYmd AND C.EndYmd ) ")
        strSelectHead.Append("  LEFT JOIN M_NkyShainKyuyoKojo H ")
        strSelectHead.Append("       ON A.JimushoID = H.JimushoID ")
        strSelectHead.Append("       AND A.NaibuID = H.NaibuID ")
        strSelectHead.Append("       AND A.KanriID = H.KanriID ")
        strSelectHead.Append("       AND ( @TekiyoYMD BETWEEN H.StartYmd AND H.EndYmd ) ")
        strSelectHead.Append("       AND H.Tsuki = convert(INT,SUBSTRING(@TekiyoYMD, 5, 2)) ")
        strSelectHead.Append("       AND H.Kai = '1' ")
        strSelectHead.Append("LEFT JOIN M_NkyKyuyoKojo I ")
        strSelectHead.Append("          ON  H.JimushoID = I.JimushoID ")
        strSelectHead.Append("          AND H.NaibuID = I.NaibuID ")
        strSelectHead.Append("          AND H.KoumokuID = I.KoumokuID ")
        strSelectHead.Append("          AND H.KoumokuKbn = I.KoumokuKbn ")
        strSelectHead.Append("          AND ( @TekiyoYMD BETWEEN I.StartYmd AND I.EndYmd ) ")
        strSelectHead.Append(" WHERE (@TekiyoYMD BETWEEN A.StartYmd AND A.EndYmd ) ")
        strSelectHead.Append("         AND A.JimushoID =  @JimushoID ")
        strSelectHead.Append("         AND A.NaibuID = @NaibuID ")
        ' Complement of the third branch's IN list. The two lists must be changed together so that
        ' no item is shown twice or lost.
        strSelectHead.Append("         AND H.KoumokuID NOT IN(1,2,3,4)  ")

        If STR_BY_PERSON_HANI.Equals(kobetsu) Then
            jigyoshoCodeFrom = commonSelectCustomInfo.JigyoshoFrom
            jigyoshoCodeTo = commonSelectCustomInfo.JigyoshoTo
            bukaCodeFrom = commonSelectCustomInfo.BukaCodeFrom
            bukaCodeTo = commonSelectCustomInfo.BukaCodeTo
            shainCodeFrom = commonSelectCustomInfo.ShainFrom
            shainCodeTo = commonSelectCustomInfo.ShainTo

            If Not String.Empty.Equals(jigyoshoCodeFrom) Then
                strSelectHead.Append("   AND A.JigyoshoCode >= @jigyoshoCodeFrom ")
            End If

            If Not String.Empty.Equals(jigyoshoCodeTo) Then
                strSelectHead.Append("   AND A.JigyoshoCode <= @jigyoshoCodeTo ")
            End If

            If Not String.Empty.Equals(bukaCodeFrom) Then
                strSelectHead.Append("   AND A.BukaCode >= @bukaCodeFrom ")
            End If

            If Not String.Empty.Equals(bukaCodeTo) Then
                strSelectHead.Append("   AND A.BukaCode <= @bukaCodeTo ")
            End If

            If Not String.Empty.Equals(shainCodeFrom) Then
                strSelectHead.Append("   AND A.ShainCode >= @shainCodeFrom ")
            End If

            If Not String.Empty.Equals(shainCodeTo) Then
                strSelectHead.Append("   AND A.ShainCode <= @shainCodeTo ")
            End If
        ElseIf STR_BY_PERSON_KOBETU.Equals(kobetsu) AndAlso 0 <> commonSelectCustomInfo.SelectList.Length Then
            If 1 = commonSelectCustomInfo.SelectList.Length Then
                '個別が１つの場合の対応
                strSelectHead.Append("   AND (A.KanriID = @selectList" + NStr(0) + ")")
            Else
                strSelectHead.Append("AND (")
                For index As Integer = 0 To commonSelectCustomInfo.SelectList.Length - 1
                    If index = commonSelectCustomInfo.SelectList.Length - 1 Then
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ")")
                    Else
                        strSelectHead.Append("   (A.KanriID = @selectList" + NStr(index) + ") OR")
                    End If
                Next
                strSelectHead.Append(")")
            End If
        End If
        ' Closes the last branch; the ORDER BY that follows applies to the whole UNION, not only
        ' to this branch.
        strSelectHead.Append(" ) ")
        ' Rows of all branches for one employee come together, sorted by employee code. Order
        ' among one employee's own rows is not specified.
        strSelectHead.Append("  ORDER BY A.ShainCode ASC ")

        '型を元にSQL生成
        sql = strSelectHead.ToString

        'パラメタセット
        commandParameters.Add("@TekiyoYMD", TekiyoYMD)
        ' JimushoID and NaibuID are added in every mode. @TekiyoYMD, added just above, appears
        ' many times in the text but needs only one entry.
        commandParameters.Add("@JimushoID", JimushoID)
        commandParameters.Add("@NaibuID", NaibuID)

        ' Adds a parameter for each placeholder the branches appended. It uses the same mode test
        ' and the same emptiness checks on the same fields, so the names and count match the SQL
        ' text.
        If STR_BY_PERSON_HANI.Equals(kobetsu) Then
            If Not String.Empty.Equals(jigyoshoCodeFrom) Then
                ' Office-site bounds are passed through NInt, while the department and employee
                ' bounds below go in as the original strings.
                commandParameters.Add("@jigyoshoCodeFrom", NInt(jigyoshoCodeFrom))
            End If

            If Not String.Empty.Equals(jigyoshoCodeTo) Then
                commandParameters.Add("@jigyoshoCodeTo", NInt(jigyoshoCodeTo))
            End If

            If Not String.Empty.Equals(bukaCodeFrom) Then
                commandParameters.Add("@bukaCodeFrom", bukaCodeFrom)
            End If

            If Not String.Empty.Equals(bukaCodeTo) Then
                commandParameters.Add("@bukaCodeTo", bukaCodeTo)
            End If

            If Not String.Empty.Equals(shainCodeFrom) Then
                commandParameters.Add("@shainCodeFrom", shainCodeFrom)
            End If

            If Not String.Empty.Equals(shainCodeTo) Then
                commandParameters.Add("@shainCodeTo", shainCodeTo)
            End If
        ElseIf STR_BY_PERSON_KOBETU.Equals(kobetsu) AndAlso 0 <> commonSelectCustomInfo.SelectList.Length Then
            ' Adds one parameter per SelectList entry, named with the same expression as in the
            ' SQL text and valued with the entry passed through NInt. With a single entry only the
            ' index 0 name is added, matching the single-equality form.
            For index As Integer = 0 To commonSelectCustomInfo.SelectList.Length - 1
                commandParameters.Add("@selectList" + NStr(index), NInt(commonSelectCustomInfo.SelectList(index)))
            Next
        End If

        ' Without a connection, the ExecSelect overload that takes none is used.
        If Nothing Is con Then
            Return ExecSelect(sql, commandParameters, AddressOf GetPrintDataDataSet, DataVersion)
        Else
            ' With a connection, that connection and the transaction, which may be Nothing, are
            ' passed on together with the same SQL, parameters, dataset method and DataVersion.
            Return ExecSelect(con, trans, sql, commandParameters, AddressOf GetPrintDataDataSet, DataVersion)
        End If
    End Function
#End Region

#Region "データセット取得"
    ''' <summary>
    ''' 印刷データのデータセットを取得する
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks>
    ''' 2010/01/28
    ''' </remarks>
    Private Function GetPrintDataDataSet() As DataSet


        ' Returns a new DataSet on each call, holding one table named PrintDataTbl with no columns
        ' defined.
        Dim ds As New DataSet
        ds.Tables.Add("PrintDataTbl")

        Return ds

    End Function
#End Region

End Class

' Builds and runs a query over the employees of one office and client who are valid on a business
' date. Each employee is joined to their insurance row for that date, the M_NkyHoken row with
' JigyoshoID 0, and the HokenShubetsu 5 history row, and only rows with HihokenshaKbn '1' are
' kept. Optional filters come from an acquisition-date range and from CmmInfo, either in range
' mode (JigyoshoCode, BukaCode and ShainCode bounds) or in individual mode (a list of KanriID
' values). addWhereSql writes the filter placeholders, and SelectKoyoShutokuOutputInfo adds the
' matching parameters using the same tests. A change to one side must be mirrored in the other.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' G.雇用保険強制配分出力Dac
''' </summary>
<ClassVersion("11.3.1")> _
Public Class NkyKoyoShutokuOutputDac
    Inherits DacBase

#Region "定数"

    ''' <summary>
    ''' Kobetsu is compared with these after NStr and TrimEnd. Any other value applies neither range
    ''' nor individual filtering.
    ''' </summary>
    Private Const BY_RANGE As String = "範囲指定"
    Private Const BY_PERSON As String = "個別指定"

#End Region

#Region "SELECT文"

    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ID</param>
    Public Function SelectKoyoShutokuOutputInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                                 ByVal GyomuYmd As String, _
                                                 ByVal ShikakuFrom As DateTime, _
                                                 ByVal ShikakuTo As DateTime, _
                                                 ByVal CmmInfo As NkyCommonSelectCustomInfo, _
                                                 Optional ByVal con As SqlConnection = Nothing, _
                                                 Optional ByVal trans As SqlTransaction = Nothing, _
                                                 Optional ByVal DataVersion As Integer = 0) As DataSet
        '条件のプレースホルダとパラメータの組み合わせ
        Dim param As New ParameterCollection

        'Sql文の生成 
        Dim sqlSELECT As New StringBuilder
        sqlSELECT.Append("SELECT ")
        sqlSELECT.Append("A.ShainName ShainNameA, ")
        sqlSELECT.Append("A.JigyoshoCode  JigyoshoCodeA, ")
        sqlSELECT.Append("A.BukaCode  BukaCodeA, ")
        sqlSELECT.Append("A.ShainCode  ShainCodeA, ")
        sqlSELECT.Append("A.KanriID KanriIDA, ")
        sqlSELECT.Append("A.ShainNameFurigana  ShainNameFuriganaA, ")
        sqlSELECT.Append("A.Seibetsu  SeibetsuA, ")
        sqlSELECT.Append("A.Birthday  BirthdayA, ")
        sqlSELECT.Append("D.RouhoJimushoCode1  RouhoJimushoCode1D, ")
        sqlSELECT.Append("D.RouhoJimushoCode2  RouhoJimushoCode2D, ")
        sqlSELECT.Append("D.RouhoJimushoCode3  RouhoJimushoCode3D, ")
        sqlSELECT.Append("B.KoyouShutokuYmd  KoyouShutokuYmdB, ")
        sqlSELECT.Append("B.KoyouHihokenshaCode1  KoyouHihokenshaCode1B, ")
        sqlSELECT.Append("B.KoyouHihokenshaCode2  KoyouHihokenshaCode2B, ")
        sqlSELECT.Append("B.KoyouHihokenshaCode3  KoyouHihokenshaCode3B, ")
        sqlSELECT.Append("A.ShainMyNumberID  ShainMyNumberID ")
        sqlSELECT.Append("FROM M_NkyShainInfo A ")
        ' The inner join requires an M_NkyShainHoken row covering the business date, so employees
        ' without one are left out.
        sqlSELECT.Append("INNER JOIN M_NkyShainHoken B ")
        sqlSELECT.Append("ON (A.JimushoID = B.JimushoID) ")
        sqlSELECT.Append("AND (A.NaibuID = B.NaibuID) ")
        sqlSELECT.Append("AND (A.KanriID = B.KanriID) ")
        sqlSELECT.Append("AND (@GyomuYmd BETWEEN B.StartYmd AND B.EndYmd) ")
        sqlSELECT.Append("LEFT JOIN  M_NkyHoken D ")
        sqlSELECT.Append("ON A.JimushoID = D.JimushoID ")
        sqlSELECT.Append("AND A.NaibuID = D.NaibuID ")
        ' Only M_NkyHoken rows with JigyoshoID 0 are joined. If none covers the date, the
        ' RouhoJimushoCode columns come back NULL.
        sqlSELECT.Append("AND D.JigyoshoID = 0 ")
        sqlSELECT.Append("AND (@GyomuYmd BETWEEN D.StartYmd AND D.EndYmd) ")
        sqlSELECT.Append("LEFT JOIN  M_NkyShainKanyuRireki E ")
        sqlSELECT.Append("ON A.JimushoID = E.JimushoID ")
        sqlSELECT.Append("AND A.NaibuID = E.NaibuID ")
        sqlSELECT.Append("AND A.KanriID = E.KanriID ")
        sqlSELECT.Append("AND E.HokenShubetsu = 5 ")
        sqlSELECT.Append("AND (@GyomuYmd BETWEEN E.StartYmd AND E.EndYmd) ")
        sqlSELECT.Append("WHERE (A.JimushoID = @JimushoID) AND (A.NaibuID = @NaibuID) ")
        sqlSELECT.Append("AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd) ")
        ' This test on E sits in WHERE rather than in the join, so employees without a matching E
        ' row are excluded even though E is left-joined.
        sqlSELECT.Append("AND E.HihokenshaKbn = '1' ")
        ' The StringBuilder returned by addWhereSql is appended as text. Each of its conditions
        ' begins with AND, so they extend the WHERE clause above.
        sqlSELECT.Append(addWhereSql(ShikakuFrom, ShikakuTo, CmmInfo))


        param.Add("@GyomuYmd", GyomuYmd)
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)


        ' A bound equal to DateTime.MinValue means no limit. This test must match the one in
        ' addWhereSql, so that the parameter exists exactly when its placeholder does.
        If Not DateTime.MinValue.Equals(ShikakuFrom) Then
            param.Add("@dteShikakuFrom", ShikakuFrom)
        End If

        If Not DateTime.MinValue.Equals(ShikakuTo) Then
            param.Add("@dteShikakuTo", ShikakuTo)
        End If

        ' Each range bound is added only when it is non-empty after TrimEnd, and the trimmed value
        ' is what is sent. A blank bound leaves that side of the range open.
        If BY_RANGE.Equals(NullReplace.NStr(CmmInfo.Kobetsu).TrimEnd) Then
            '範囲指定の時


            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.JigyoshoFrom).TrimEnd) Then
                '開始事業所が入力されている時
                param.Add("@JigyoshoCodeFrom", NullReplace.NStr(CmmInfo.JigyoshoFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.JigyoshoTo).TrimEnd) Then
                '終了事業所が入力されている時
                param.Add("@JigyoshoCodeTo", NullReplace.NStr(CmmInfo.JigyoshoTo).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.BukaCodeFrom).TrimEnd) Then
                '開始部課が入力されている時
                param.Add("@BukaCodeFrom", NullReplace.NStr(CmmInfo.BukaCodeFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.BukaCodeTo).TrimEnd) Then
                '終了部課が入力されている時
                param.Add("@BukaCodeTo", NullReplace.NStr(CmmInfo.BukaCodeTo).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.ShainFrom).TrimEnd) Then
                '開始社員が入力されている時
                param.Add("@ShainCodeFrom", NullReplace.NStr(CmmInfo.ShainFrom).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(CmmInfo.ShainTo).TrimEnd) Then
                '終了社員が入力されている時
                param.Add("@ShainCodeTo", NullReplace.NStr(CmmInfo.ShainTo).TrimEnd)
            End If

        ElseIf BY_PERSON.Equals(NullReplace.NStr(CmmInfo.Kobetsu).TrimEnd) Then
            '個別指定の時

            If 1 = CmmInfo.SelectList.Length Then
                '対象者１人の時
                param.Add("@SelectList0", CmmInfo.SelectList(0))
            ElseIf 1 < CmmInfo.SelectList.Length Then
                '対象者２人以上の時
                Dim i As Integer

                ' Parameter names follow the placeholders from addWhereSql; with three entries
                ' they are @SelectList0, @SelectList1 and @SelectList2. SelectList must not be
                ' Nothing in this mode, because its Length is read. An empty list adds no filter,
                ' so all matched employees are returned.
                For i = 0 To CmmInfo.SelectList.Length - 1
                    param.Add("@SelectList" & NullReplace.NStr(i), CmmInfo.SelectList(i))
                Next
            End If
        End If

        ' ORDER BY uses the column aliases from the SELECT list. Rows sort by the three
        ' KoyouHihokenshaCode parts, then by employee code.
        Dim sql As String = sqlSELECT.ToString()
        'ORDER BY句 
        sql += " ORDER BY KoyouHihokenshaCode1B ASC ,KoyouHihokenshaCode2B ASC,KoyouHihokenshaCode3B ASC, ShainCodeA ASC "
        ' With no connection, the connection-less ExecSelect overload runs; otherwise the query
        ' runs on the caller's connection and transaction.
        If con Is Nothing Then
            'SELECT文の実行
            Return ExecSelect(sql, param, AddressOf GetKoyoShutokuOutputDataSet, DataVersion)
        Else
            'SELECT文の実行
            Return ExecSelect(con, trans, sql, param, AddressOf GetKoyoShutokuOutputDataSet, DataVersion)
        End If
    End Function
#End Region

#Region "WHERE句"
    ''' <summary>
    ''' 画面で条件に入力された値によりWHERE文を追加する
    ''' </summary>
    ''' <param name="dteShikakuFrom">資格取得？～</param>
    ''' <param name="dteShikakuTo">～資格取得？</param>
    ''' <param name="commonInfo">対象者絞り込み用の汎用クラスデータ</param>
    ''' <returns>where句追記したstr</returns>
    Private Function addWhereSql(ByVal dteShikakuFrom As DateTime, ByVal dteShikakuTo As DateTime, _
                                 ByVal commonInfo As NkyCommonSelectCustomInfo) As StringBuilder
        ' Builds only AND-prefixed conditions. With no date bounds and no recognised Kobetsu, it
        ' returns an empty builder and the base query is unchanged.
        Dim strWhere As New StringBuilder
        Dim i As Integer

        ' Both date bounds are inclusive against B.KoyouShutokuYmd.
        If Not DateTime.MinValue.Equals(dteShikakuFrom) Then
            strWhere.Append(" AND @dteShikakuFrom <= B.KoyouShutokuYmd ")
        End If

        If Not DateTime.MinValue.Equals(dteShikakuTo) Then
            strWhere.Append(" AND B.KoyouShutokuYmd <= @dteShikakuTo")
        End If

        If BY_RANGE.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            '範囲指定の時


            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd) Then
                '開始事業所が入力されている時
                strWhere.Append(" AND A.JigyoshoCode >= @JigyoshoCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd) Then
                '終了事業所が入力されている時
                strWhere.Append(" AND A.JigyoshoCode <= @JigyoshoCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd) Then
                '開始部課が入力されている時
                strWhere.Append(" AND A.BukaCode >= @BukaCodeFrom ")

            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd) Then
                '終了部課が入力されている時
                strWhere.Append(" AND A.BukaCode <= @BukaCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainFrom).TrimEnd) Then
                '開始社員が入力されている時
                strWhere.Append(" AND A.ShainCode >= @ShainCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainTo).TrimEnd) Then
                '終了社員が入力されている時
                strWhere.Append(" AND A.ShainCode <= @ShainCodeTo ")
            End If

        ElseIf BY_PERSON.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd) Then
            '個別指定の時

            If 1 = commonInfo.SelectList.Length Then
                '対象者１人の時
                strWhere.Append(" AND ( A.KanriID = @SelectList0 )")
            ElseIf 1 < commonInfo.SelectList.Length Then
                '対象者２人以上の時

                strWhere.Append(" AND ( A.KanriID = @SelectList" & NullReplace.NStr(0))
                ' For three entries, the output is " AND ( A.KanriID = @SelectList0 OR A.KanriID =
                ' @SelectList1 OR A.KanriID = @SelectList2)". The parentheses keep the OR group
                ' from mixing with the preceding AND conditions.
                For i = 1 To commonInfo.SelectList.Length - 1
                    strWhere.Append(" OR A.KanriID = @SelectList" & NullReplace.NStr(i))
                Next
                strWhere.Append(")")
            End If
        End If

        Return strWhere
    End Function
#End Region

#Region "取得DataSet"
    ''' <summary>
    ''' Supplies the DataSet shape for ExecSelect: a single table named KoyoShutokuOutputTbl.
    ''' </summary>
    Private Function GetKoyoShutokuOutputDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KoyoShutokuOutputTbl")
        Return ds
    End Function
#End Region

End Class

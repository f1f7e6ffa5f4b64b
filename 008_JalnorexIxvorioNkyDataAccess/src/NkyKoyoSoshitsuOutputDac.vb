' Builds and runs one parameterized SELECT that gathers, per employee, the employment-insurance
' codes and dates, the office's labour-insurance codes and the personal details used by the
' 雇用喪失連絡票 output. The fixed joins and filters are written first. Optional filters from
' NkyCommonSelectCustomInfo and the shikakuBi range are then appended. A second pass adds a
' parameter for each placeholder that was appended, so both passes must test exactly the same
' conditions. The query runs through DacBase.ExecSelect on a new or caller-supplied connection,
' with GetNkyShainInfoANDNkyShainHoken passed in by AddressOf.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Text

''' <summary>
''' 雇用喪失連絡票帳票 用Dac
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.3.1")> _
Public Class NkyKoyoSoshitsuOutputDac
    Inherits DacBase

    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="GyomuDate"></param>
    ''' <param name="nkyCommonSelectCustomInfo"></param>
    ''' <param name="shikakuBiFrom"></param>
    ''' <param name="shikakuBiTo"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>
    ''' 検索結果のデータセット
    ''' </returns>
    ''' <remarks></remarks>
    Public Function SelectNkyShainInfoANDNkyShainHoken(ByVal JimushoID As String, _
                                                       ByVal NaibuID As Integer, _
                                                       ByVal GyomuDate As String, _
                                                       ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                       ByVal shikakuBiFrom As String, _
                                                       ByVal shikakuBiTo As String, _
                                                       Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                                       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                                       Optional ByVal DataVersion As Integer = 0 _
                                                       ) As DataSet

        ' The collection is filled only after the SQL text is complete. Every name added to it
        ' must match a placeholder that was actually appended to the statement.
        Dim params As New DacBase.ParameterCollection()

        Dim sql As New StringBuilder()
        sql.Append("SELECT")
        sql.Append("    M_NkyShainHoken.KoyouHihokenshaCode1,")
        sql.Append("    M_NkyShainHoken.KoyouHihokenshaCode2,")
        sql.Append("    M_NkyShainHoken.KoyouHihokenshaCode3,")
        sql.Append("    M_NkyHoken.RouhoJimushoCode1,")
        sql.Append("    M_NkyHoken.RouhoJimushoCode2,")
        sql.Append("    M_NkyHoken.RouhoJimushoCode3,")
        sql.Append("    M_NkyShainHoken.KoyouShutokuYmd,")
        sql.Append("    M_NkyShainHoken.KoyouSoshitsuYmd,")
        sql.Append("    M_NkyShainInfo.ShainNameFurigana,")
        sql.Append("    M_NkyShainInfo.ShainName,")
        sql.Append("    M_NkyShainInfo.Seibetsu,")
        sql.Append("    M_NkyShainInfo.Birthday,")
        sql.Append("    M_NkyShainInfo.ShainMyNumberID,")
        sql.Append("    M_NkyShainInfo.ZipCode,")
        sql.Append("    M_NkyShainInfo.Address1,")
        sql.Append("    M_NkyShainInfo.Address2,")
        sql.Append("    M_NkyShainInfo.TaishokuYmd")
        sql.Append(" FROM ")
        ' Employee and insurance rows are paired on JimushoID, NaibuID and KanriID. Only insurance
        ' rows whose StartYmd–EndYmd span contains @GyomuDate take part, so history rows outside
        ' the business date are ignored.
        sql.Append("    M_NkyShainInfo INNER JOIN M_NkyShainHoken ON M_NkyShainInfo.JimushoID = M_NkyShainHoken.JimushoID ")
        sql.Append("                          AND M_NkyShainInfo.NaibuID = M_NkyShainHoken.NaibuID ")
        sql.Append("                          AND M_NkyShainInfo.KanriID = M_NkyShainHoken.KanriID ")
        sql.Append("  AND (@GyomuDate BETWEEN M_NkyShainHoken.StartYmd AND M_NkyShainHoken.EndYmd) ")
        ' M_NkyHoken is joined by office only, restricted to the row with JigyoshoID 0 that is
        ' valid on @GyomuDate. Every employee therefore shows the RouhoJimushoCode values from
        ' that single office row.
        sql.Append("                   INNER JOIN M_NkyHoken ON M_NkyShainInfo.JimushoID = M_NkyHoken.JimushoID ")
        sql.Append("                          AND M_NkyShainInfo.NaibuID = M_NkyHoken.NaibuID")
        sql.Append("                          AND M_NkyHoken.JigyoshoID = 0")
        sql.Append("  AND (@GyomuDate BETWEEN M_NkyHoken.StartYmd AND M_NkyHoken.EndYmd) ")
        ' The enrollment history is LEFT JOINed with HokenShubetsu 5 and dated on @GyomuDate,
        ' matched to the employee by the same three keys.
        sql.Append("                   LEFT JOIN  M_NkyShainKanyuRireki ON M_NkyShainInfo.JimushoID = M_NkyShainKanyuRireki.JimushoID ")
        sql.Append("                          AND M_NkyShainInfo.NaibuID = M_NkyShainKanyuRireki.NaibuID ")
        sql.Append("                          AND M_NkyShainInfo.KanriID = M_NkyShainKanyuRireki.KanriID ")
        sql.Append("                          AND M_NkyShainKanyuRireki.HokenShubetsu = 5 ")
        sql.Append("  AND (@GyomuDate BETWEEN M_NkyShainKanyuRireki.StartYmd AND M_NkyShainKanyuRireki.EndYmd) ")
        sql.Append("  WHERE M_NkyShainInfo.JimushoID = @JimushoID ")
        sql.Append("  AND M_NkyShainInfo.NaibuID = @NaibuID ")
        ' This test is on a column of the LEFT JOINed table. An employee with no matching history
        ' row has NULL here and is dropped, exactly as an inner join would drop them.
        sql.Append("  AND M_NkyShainKanyuRireki.HihokenshaKbn = '1' ")

        '個別指定の場合
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then

            ' In 個別指定 mode ("1"), each bound is optional. An empty string adds no condition, and a
            ' non-empty one adds an inclusive comparison on the stored code, so From and To can be
            ' set independently.
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) Then
                sql.Append("  AND M_NkyShainInfo.JigyoshoCode >= @JigyoshoFrom")
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) Then
                sql.Append("  AND M_NkyShainInfo.JigyoshoCode <= @JigyoshoTo")
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) Then
                sql.Append("  AND M_NkyShainInfo.BukaCode >= @BukaCodeFrom")
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) Then
                sql.Append("  AND M_NkyShainInfo.BukaCode <= @BukaCodeTo")
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) Then
                sql.Append("  AND M_NkyShainInfo.ShainCode >= @ShainFrom")
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) Then
                sql.Append("  AND M_NkyShainInfo.ShainCode <= @ShainTo")
            End If

            '選択指定の場合
        ElseIf "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            ' In 選択指定 mode ("2"), each selected KanriID gets its own numbered placeholder, and the
            ' placeholders are OR'd inside one pair of parentheses. For example, three items give
            ' "KanriID = @SelectList0 OR KanriID = @SelectList1 OR KanriID = @SelectList2". An
            ' empty list adds nothing, so no KanriID restriction applies.
            If nkyCommonSelectCustomInfo.SelectList.Length = 1 Then
                sql.Append(" AND ( M_NkyShainInfo.KanriID = @SelectList0 )")
            ElseIf nkyCommonSelectCustomInfo.SelectList.Length > 1 Then
                sql.Append(" AND ( M_NkyShainInfo.KanriID = @SelectList" & NullReplace.NStr(0))

                ' This loop starts at 1 because the @SelectList0 term was already written before
                ' it.
                For i As Integer = 1 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                    sql.Append(" OR M_NkyShainInfo.KanriID = @SelectList" & NullReplace.NStr(i))
                Next
                sql.Append(")")
            End If
        End If


        ' The shikakuBi range filters on KoyouSoshitsuYmd, with both ends inclusive and each end
        ' optional.
        If Not String.Empty.Equals(shikakuBiFrom) Then
            sql.Append("  AND M_NkyShainHoken.KoyouSoshitsuYmd >= @shikakuBiFrom")
        End If
        If Not String.Empty.Equals(shikakuBiTo) Then
            sql.Append("  AND M_NkyShainHoken.KoyouSoshitsuYmd <= @shikakuBiTo")
        End If

        ' The employee info row must also be valid on @GyomuDate. Every optional fragment begins
        ' with AND, so appending this after them keeps it inside the WHERE clause.
        sql.Append("  AND (@GyomuDate BETWEEN M_NkyShainInfo.StartYmd AND M_NkyShainInfo.EndYmd) ")

        ' Rows come out sorted by the three insured-number parts, then by ShainCode. The preceding
        ' fragment ends with a space, so "ORDER BY" is not fused to it.
        sql.Append("ORDER BY")
        sql.Append("    M_NkyShainHoken.KoyouHihokenshaCode1         ")
        sql.Append("    ,M_NkyShainHoken.KoyouHihokenshaCode2         ")
        sql.Append("    ,M_NkyShainHoken.KoyouHihokenshaCode3         ")
        sql.Append("    ,M_NkyShainInfo.ShainCode         ")

        Dim strSql As String = sql.ToString

        ' These three parameters are always present because the fixed part of the statement always
        ' uses them.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyomuDate", GyomuDate)

        ' Each parameter below is added under the same test that appended its placeholder. If one
        ' test changes without its twin, the command ends up with a placeholder that has no value,
        ' or a value that has no placeholder.
        If Not String.Empty.Equals(shikakuBiFrom) Then
            params.Add("@shikakuBiFrom", shikakuBiFrom)
        End If
        If Not String.Empty.Equals(shikakuBiTo) Then
            params.Add("@shikakuBiTo", shikakuBiTo)
        End If

        '個別指定の場合
        If "1".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoFrom) Then
                params.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom)
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.JigyoshoTo) Then
                params.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo)
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeFrom) Then
                params.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom)
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.BukaCodeTo) Then
                params.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainFrom) Then
                params.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
            End If

            If Not String.Empty.Equals(nkyCommonSelectCustomInfo.ShainTo) Then
                params.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)
            End If

            '選択指定の場合
        ElseIf "2".Equals(nkyCommonSelectCustomInfo.Kobetsu) Then
            ' Unlike the SQL loop, this loop starts at 0, because every element, including the
            ' first, needs its own value.
            If nkyCommonSelectCustomInfo.SelectList.Length = 1 Then
                params.Add("@SelectList0", nkyCommonSelectCustomInfo.SelectList(0))
            ElseIf nkyCommonSelectCustomInfo.SelectList.Length > 1 Then
                For i As Integer = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                    params.Add("@SelectList" & NullReplace.NStr(i), nkyCommonSelectCustomInfo.SelectList(i))
                Next
            End If
        End If

        ' With no connection, the overload that takes none is used. Otherwise the query runs on
        ' the caller's connection and transaction, and the transaction may be Nothing.
        If con Is Nothing Then
            'コネクションを作成する場合
            Return ExecSelect(strSql, params, AddressOf GetNkyShainInfoANDNkyShainHoken, DataVersion)
        Else
            'コネクションを引き継ぐ場合
            Return ExecSelect(con, trans, strSql, params, AddressOf GetNkyShainInfoANDNkyShainHoken _
            , DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社員情報&社員保険履歴のDataSet取得
    ''' </summary>
    ''' <returns>雇用喪失連絡票帳票データを持つDataSet</returns>
    ''' <remarks></remarks>
    Private Function GetNkyShainInfoANDNkyShainHoken() As DataSet

        ' Returns a new DataSet holding one empty table named NkyShainInfoANDNkyShainHoken. No
        ' columns are defined here.
        Dim defaultDataSet As DataSet = New DataSet
        defaultDataSet.Tables.Add("NkyShainInfoANDNkyShainHoken")

        Return defaultDataSet

    End Function

End Class

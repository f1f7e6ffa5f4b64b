' Fills in the commuter lump-sum pay amount on payroll detail rows for employees marked by the
' past-month records as processed at retirement. It first finds the pay item code configured for
' commuter lump-sum pay. It then totals each employee's commuter pass payments up to the pay
' month, counting only employees who have no retirement date or retire in or after that month.
' Finally, it joins the calculation rows to those past-month records and writes each employee's
' total into every detail row that carries that item code.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "上書登録"

    ''' <summary>
    ''' 通勤一括支給項目リストを更新する
    ''' </summary>
    ''' <param name="kyuyoCalcData">計算データ</param>
    ''' <param name="tekiyoDate">支給月</param>
    ''' <param name="kakotsukiData">過去月</param>
    ''' <param name="shainInfoData">受給者基本情報</param>
    ''' <param name="shainTsukinTeikiData">通勤定期マスタ</param>
    ''' <param name="kyuyoCalcKintaiData">勤怠明細</param>
    ''' <param name="kyuyoCalcShikyuData">支給明細</param>
    ''' <param name="basicInfoData">基本情報</param>
    ''' <param name="kyuyoShikyuData">給与支給マスタ</param>
    ''' <param name="tsukinKubunData">通勤区分</param>
    ''' <remarks>通勤一括支給項目リストを更新する</remarks>
    Private Sub UpdateKyuyoCalcTsukinIkkatsuShikyu(ByVal kyuyoCalcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                                   ByVal tekiyoDate As String, _
                                                   ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                                   ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                                   ByVal shainTsukinTeikiData As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable, _
                                                   ByVal kyuyoCalcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                                   ByVal kyuyoCalcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                                   ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, _
                                                   ByVal kyuyoShikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
                                                   ByVal tsukinKubunData As NkyTsukinKbnData.M_NkyTsukinKbnDataTable)
        '給与科目コード
        Dim kyuyoRyomokuCode As String = Nothing
        ' Picks the pay master row whose pay code marks lump-sum pay and whose content code marks
        ' commuting. Only the pay item code is kept, because detail rows are matched on it later.
        Dim query1 = From row In kyuyoShikyuData
                    Where row.ShikyuCode.Equals(CNkyKyuyoCalcHanteiData.KYUYO_IKKATSU_SHIKYU_CODE) _
                    And row.ShikyuNaiyoCode.Equals(CNkyKyuyoCalcHanteiData.TSUKIN_SHIKYU_CODE)
                    Select ryomokuCode = row.KyuyoRyomokuCode
        ' First throws if no master row matches, so the whole update fails when this pay item is
        ' not configured.
        kyuyoRyomokuCode = query1.First

        '端数処理区分
        Dim hasuShoriKbn As String = Nothing
        hasuShoriKbn = basicInfoData(0).ShikyuHasuShori

        '給与支給項目を設定
        Dim setShikyuData As New DataTable
        ' Working table holding one row per employee and pass payment month. Rows are added
        ' positionally, so the column order must match the array built in the query below.
        With setShikyuData.Columns
            ' The column types must stay Int32 and Decimal, because the later lookup reads them
            ' with Field(Of Integer) and Field(Of Decimal), which throw on a type mismatch.
            .AddRange(New DataColumn() {New DataColumn("KanriID", Type.GetType("System.Int32")), _
                                        New DataColumn("TeikiShikyuTsuki", Type.GetType("System.Int32")), _
                                        New DataColumn("TeikiShikyu", Type.GetType("System.Decimal"))})
        End With

        '通勤一括支給
        Dim query4Setshikyu = From teikiRow In shainTsukinTeikiData _
                              Let kanriID As Integer = teikiRow.KanriID, _
                                  teikiShikyuTsuki As Integer = CInt(teikiRow.TeikiShikyuTsuki), _
                                  teikiShikyu As Decimal = teikiRow.TeikiShikyu _
                              Where teikiShikyuTsuki <= CInt(tekiyoDate) _
                                    And shainInfoData.Any(Function(kihonInfoRow) kihonInfoRow.KanriID = kanriID _
                                        AndAlso (IsDBNull(kihonInfoRow.GetColumnValue(NkyShainInfoData.TAISHOKU_DATE_COLUMN_NAME)) _
                                                 OrElse CInt(kihonInfoRow.GetColumnValue(NkyShainInfoData.TAISHOKU_DATE_COLUMN_NAME)) >= CInt(tekiyoDate))) _
                              Group By kanriID, teikiShikyuTsuki _
                              Into Group _
                              Select New Object() {kanriID, teikiShikyuTsuki, Group.Sum(Function(x) x.teikiShikyu)}

        ' The query is deferred, so its CInt conversions run here. A non-numeric tekiyoDate or
        ' retirement value throws at this point.
        query4Setshikyu.ToList.ForEach(Sub(row)
                                           setShikyuData.Rows.Add(row)
                                       End Sub)
        ' Marks the working rows as unchanged. The table serves only as an in-memory lookup and is
        ' never saved.
        setShikyuData.AcceptChanges()
        '支給データを登録
        Dim query4Shikyu = From kyuyoCalcRow In kyuyoCalcData _
                           Join hanteiRow In (From kakoRow In kakotsukiData _
                                              Where kakoRow.GetColumnValue(NkyKyuyoMeisaiData.TAISHOKU_KBN_COLUMN_NAME).Equals(TAISHOKU_SHORI_TEKIYO)) _
                           On kyuyoCalcRow.KanriID Equals hanteiRow.KanriID _
                           And CInt(kyuyoCalcRow.ShikyuNengetsu) Equals CInt(hanteiRow.ShikyuNengetsu) _
                           And CInt(kyuyoCalcRow.KyuyoKbn) Equals CInt(hanteiRow.KyuyoKbn)

        ' Runs once per joined pair, so an employee who matches several past-month rows has the
        ' same amount written more than once.
        query4Shikyu.ToList.ForEach(Sub(r)
                                        ' Sums every pass month for the employee, so the grouping
                                        ' by month does not change the total. For example, if
                                        ' tekiyoDate is 202404, rows for 202401 at 10000 and
                                        ' 202404 at 5000 give 15000. A 202405 row would have been
                                        ' filtered out earlier. An employee with no pass rows gets
                                        ' 0.
                                        Dim teikiShikyuGaku As Decimal = setShikyuData.AsEnumerable _
                                            .Where(Function(s) s.Field(Of Integer)("KanriID") = r.kyuyoCalcRow.KanriID) _
                                            .Sum(Function(s) s.Field(Of Decimal)("TeikiShikyu"))
                                        ' Only detail rows with the commuter lump-sum item code
                                        ' are touched. If none exist for the employee, nothing is
                                        ' written.
                                        For Each meisaiRow In kyuyoCalcShikyuData.Where(Function(s) s.KanriID = r.kyuyoCalcRow.KanriID _
                                                                                            AndAlso s.KyuyoRyomokuCode.Equals(kyuyoRyomokuCode))
                                            ' Overwrites any existing amount; it does not add to
                                            ' it.
                                            meisaiRow.ShikyuGaku = teikiShikyuGaku
                                        Next
                                    End Sub)
        ' Accepts changes only on the calculation header table, not on the detail rows that were
        ' modified above.
        kyuyoCalcData.AcceptChanges()
    End Sub
#End Region
End Class

' Works out pay-statement items from formula rows kept in keisanTableData for one tekiyoDate
' string, and writes the results back. GetShikyuKeisanTableItem turns the formula IDs found on a
' statement into an ordered list of KeisanShikiItem objects. CreateShikyuKeisanData builds a fresh
' CNkyKyuyoCalcData from statement rows that pass its join and value checks.
' UpdateShikyuKeisanTable feeds rows of such a calc table, with matched rows from calcKintaiData,
' into CalcFormulaData, and UpdateShikyuCalcResult stores each calc row's KeisanKekkaSum through
' UpdateQuery. The first three filter keisanTableData, either by exact string equality on
' TekiyouDate or by keisanshikiID, and the last three narrow their rows with koumokuKbn, koumokuID
' and koyouKbnID.
Imports Jalnorex.Ixvorio.Framework.Library

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.Data

Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "給与計算"
#Region "支給計算式一覧の取得"
    ''' <summary>
    ''' 指定された給与項目に該当する支給計算式を取得する
    ''' </summary>
    ''' <param name="tekiyoDate">適用日</param>
    ''' <param name="shikyuData">支給マスタデータ</param>
    ''' <param name="keisanTableData">計算対象テーブルマスタデータ</param>
    ''' <param name="calcData">給与明細データ</param>
    ''' <returns>算式の内容</returns>
    Private Function GetShikyuKeisanTableItem(ByVal tekiyoDate As String, _
                            ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
                            ByVal keisanTableData As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableDataTable, _
                            ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable) As List(Of KeisanShikiItem)

        ' Distinct formula IDs found on the statement rows. The query below keeps only shikyuData
        ' rows whose KeisanShikiID is in this list, so an empty calcData yields an empty result.
        ' Field(Of Integer) throws on a null KeisanShikiID.
        Dim keisanShikiIDList As List(Of Integer) = calcData.AsEnumerable.Select(Function(meisai_row) meisai_row.Field(Of Integer)("KeisanShikiID")).Distinct.ToList

        ' Joins non-deleted shikyuData rows to the keisanTableData rows whose TekiyouDate string
        ' equals tekiyoDate exactly, on the pair KoumokuKbn and KeisanTableID. Key fields make the
        ' anonymous types compare by value, so both parts must match. A shikyuData row with no
        ' table row for that date is dropped. The sort by KeisanTableID, then Priority, then
        ' KeisanShikiID fixes the order in which callers receive the items. Suushiki1 to 3 and
        ' slots 4 to 8 come from the table row, and ShimeKojoKbn and NenshuKijun come from the
        ' shikyuData row.
        Return (From shik_row In CType(shikyuData, DataTable).AsEnumerable.Where(Function(row) row.RowState <> DataRowState.Deleted) _
                Join kei_row In CType(keisanTableData, DataTable).AsEnumerable.Where(Function(row) row.Field(Of String)("TekiyouDate") = tekiyoDate) _
                    On New With {Key .KoumokuKbn = shik_row.Field(Of String)("KoumokuKbn"), Key .KeisanTableID = shik_row.Field(Of Integer)("KeisanTableID")} _
                    Equals New With {Key .KoumokuKbn = kei_row.Field(Of String)("KoumokuKbn"), Key .KeisanTableID = kei_row.Field(Of Integer)("KeisanTableID")} _
                Where keisanShikiIDList.Contains(shik_row.Field(Of Integer)("KeisanShikiID")) _
                Order By shik_row("KeisanTableID"), _
                    shik_row("Priority"), _
                    shik_row("KeisanShikiID") _
                Select New KeisanShikiItem( _
                    shik_row.Field(Of Integer)("KeisanShikiID"), shik_row.Field(Of String)("ShimeKojoKbn"), _
                    kei_row.Field(Of String)("Suushiki1"), kei_row.Field(Of String)("Suushiki2"), kei_row.Field(Of String)("Suushiki3"), shik_row.Field(Of String)("NenshuKijun"), _
                    kei_row.Field(Of Integer)("KomokuID4"), kei_row.Field(Of Integer)("KomokuID5"), kei_row.Field(Of Integer)("KomokuID6"), kei_row.Field(Of Integer)("KomokuID7"), kei_row.Field(Of Integer)("KomokuID8"), _
                    kei_row.Field(Of String)("FormulaKbn4"), kei_row.Field(Of String)("FormulaKbn5"), kei_row.Field(Of String)("FormulaKbn6"), kei_row.Field(Of String)("FormulaKbn7"), kei_row.Field(Of String)("FormulaKbn8"), _
                    kei_row.Field(Of String)("Formula4"), kei_row.Field(Of String)("Formula5"), kei_row.Field(Of String)("Formula6"), kei_row.Field(Of String)("Formula7"), kei_row.Field(Of String)("Formula8"), _
                    kei_row.Field(Of String)("Kojo8")) _
               ).Distinct.ToList
    End Function
#End Region

#Region "支給計算の実施"
#Region "支給計算結果テンポラリデータの作成"
    ''' <summary>
    ''' Builds a new calc dataset with one C_NkyKyuyoCalc row for each statement row that survives
    ''' the four-way join and the checks in the loop; the input tables are only read.
    ''' shainShikyuData rows are first narrowed to the given koumokuID and koumokuKbn, and deleted
    ''' kakotsukiData rows are ignored. Statement and kakotsukiData rows pair up only when
    ''' KoyouKeitaiFrom, KoyouKeitaiTo and Priority are all equal.
    ''' </summary>
    Private Function CreateShikyuKeisanData(ByVal tekiyoDate As String, _
                                            ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                            ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                            ByVal keisanTableData As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableDataTable, _
                                            ByVal shainShikyuData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuDataTable, _
                                            ByVal koumokuKbn As String, _
                                            ByVal koumokuID As Integer, _
                                            ByVal koyouKbnID As Integer) As CNkyKyuyoCalcData

        ' Created on each call, so the caller receives only the rows added below. When no row
        ' qualifies, the returned dataset has an empty C_NkyKyuyoCalc table.
        Dim calcData As New CNkyKyuyoCalcData

        ' The pay statement's KeisanShikiID is matched against the calculation table's
        ' KeisanShikiID. The employee allowance key takes ShuShikyuKbn1 from the calculation table
        ' row, converted from String to Integer; non-numeric text throws while the query is being
        ' enumerated. The Where clause keeps rows whose koyouKbnID lies within KoyouKeitaiFrom to
        ' KoyouKeitaiTo, both ends inclusive.
        Dim shikyuRows = From shiki_row In CType(calcShikyuData, DataTable).AsEnumerable _
                         Join kako_row In kakotsukiData.AsEnumerable.Where(Function(row) row.RowState <> DataRowState.Deleted) _
                             On New With {Key .KoyouFrom = shiki_row.Field(Of Integer)("KoyouKeitaiFrom"), _
                                          Key .KoyouTo = shiki_row.Field(Of Integer)("KoyouKeitaiTo"), _
                                          Key .Priority = shiki_row.Field(Of Integer)("Priority")} _
                         Equals New With {Key .KoyouFrom = kako_row.Field(Of Integer)("KoyouKeitaiFrom"), _
                                          Key .KoyouTo = kako_row.Field(Of Integer)("KoyouKeitaiTo"), _
                                          Key .Priority = kako_row.Field(Of Integer)("Priority")} _
                         Join kei_row In CType(keisanTableData, DataTable).AsEnumerable.Where(Function(row) row.Field(Of String)("TekiyouDate") = tekiyoDate) _
                             On New With {Key .KeisanShikiID = shiki_row.Field(Of Integer)("KeisanShikiID"), _
                                          Key .KoumokuKbn = shiki_row.Field(Of String)("KoumokuKbn"), _
                                          Key .KoumokuID = shiki_row.Field(Of Integer)("KoumokuID")} _
                         Equals New With {Key .KeisanShikiID = kei_row.Field(Of Integer)("KeisanShikiID"), _
                                          Key .KoumokuKbn = kei_row.Field(Of String)("KoumokuKbn"), _
                                          Key .KoumokuID = kei_row.Field(Of Integer)("KoumokuID")} _
                         Join shain_shik_row In CType(shainShikyuData, DataTable).AsEnumerable.Where(Function(row) row.Field(Of Integer)("ShikyuKoumotuID") = koumokuID _
                                                                                                          AndAlso row.Field(Of String)("ShikyuKoumotuKbn") = koumokuKbn) _
                             On New With {Key .AtenaID = shiki_row.Field(Of Integer)("AtenaID"), _
                                          Key .KoyouKeitaiID = shiki_row.Field(Of Integer)("KoyouKeitaiID"), _
                                          Key .ShikyuKoumotuID = shiki_row.Field(Of Integer)("KoumokuID"), _
                                          Key .ShikyuKoumotuKbn = shiki_row.Field(Of String)("KoumokuKbn"), _
                                          Key .ShuShikyuKbn = CType(kei_row.Field(Of String)("ShuShikyuKbn1"), Integer)} _
                         Equals New With {Key .AtenaID = shain_shik_row.Field(Of Integer)("AtenaID"), _
                                          Key .KoyouKeitaiID = shain_shik_row.Field(Of Integer)("KoyouKeitaiID"), _
                                          Key .ShikyuKoumotuID = shain_shik_row.Field(Of Integer)("ShikyuKoumotuID"), _
                                          Key .ShikyuKoumotuKbn = shain_shik_row.Field(Of String)("ShikyuKoumotuKbn"), _
                                          Key .ShuShikyuKbn = shain_shik_row.Field(Of Integer)("ShuShikyuKbn")} _
                         Where kako_row.KoyouKeitaiFrom <= koyouKbnID _
                             And kako_row.KoyouKeitaiTo >= koyouKbnID _
                         Select New Object() {shiki_row, kako_row, kei_row, shain_shik_row}

        ' ToList runs the whole query before the loop starts. An exception from the ShuShikyuKbn1
        ' conversion or from a null Field(Of Integer) key is therefore raised before any row
        ' reaches calcData.
        shikyuRows.ToList.ForEach( _
            Sub(shiki)
                ' The Object array follows the Select order: 0 is the statement row, 1 the
                ' kakotsukiData row, 2 the calculation table row and 3 the shainShikyuData row.
                ' The kakotsukiData row only served the range filter and is not read here.
                Dim shikiRow As DataRow = CType(shiki(0), DataRow)
                Dim keiRow As DataRow = CType(shiki(2), DataRow)
                Dim shainRow As DataRow = CType(shiki(3), DataRow)

                '月給に係る支給の場合
                If CInt(shikiRow.Field(Of String)("ShikyuTaikei")) = 1 Then

                    ' The employee row's column is picked by the statement's ShikyuKeisanJun, so a
                    ' value of 3 reads "RowData3"; a column name that does not exist throws. Only
                    ' rows whose value converts to 0 go on. CInt treats a null (Nothing) string as
                    ' 0 and rounds numeric text, so null, "0" and "0.4" all pass while "1" does
                    ' not, and non-numeric text throws. The same CInt rule applies to ShikyuTaikei
                    ' above, where a null reads as 0 and the row is skipped.
                    If CInt(shainRow.Field(Of String)("RowData" & shikiRow.Field(Of Integer)("ShikyuKeisanJun").ToString)) = 0 Then

                        '再計算対象項目マスタに含まれているか
                        If keiRow.IsNull("KomokuID1") = False OrElse _
                            keiRow.IsNull("KomokuID2") = False OrElse _
                            keiRow.IsNull("KomokuID3") = False Then

                            ' Reached only when at least one of KomokuID1 to KomokuID3 is
                            ' non-null; those three values are not stored. The new row carries the
                            ' statement's KoumokuID, KoumokuKbn and ShikyuKeisanJun and two "0"
                            ' strings. It then takes the same RowData column as a Decimal, so null
                            ' or "0" gives 0 while "0.4" gives 0.4. KomokuID and FormulaKbn for
                            ' slots 4 to 8, and Formula1 to Formula8, come from the table row, and
                            ' RowNo comes from the employee row. The arguments are positional and
                            ' must follow the AddC_NkyKyuyoCalcRow parameter order.
                            calcData.C_NkyKyuyoCalc.AddC_NkyKyuyoCalcRow( _
                                CType(shikiRow.Field(Of Integer)("KoumokuID"), Integer), _
                                shikiRow.Field(Of String)("KoumokuKbn"), _
                                shikiRow.Field(Of Integer)("ShikyuKeisanJun"), _
                                "0", _
                                "0", _
                                Convert.ToDecimal(shainRow.Field(Of String)("RowData" & shikiRow.Field(Of Integer)("ShikyuKeisanJun").ToString)), _
                                keiRow.Field(Of Integer)("KomokuID4"), keiRow.Field(Of Integer)("KomokuID5"), keiRow.Field(Of Integer)("KomokuID6"), _
                                keiRow.Field(Of Integer)("KomokuID7"), keiRow.Field(Of Integer)("KomokuID8"), _
                                keiRow.Field(Of String)("FormulaKbn4"), keiRow.Field(Of String)("FormulaKbn5"), keiRow.Field(Of String)("FormulaKbn6"), _
                                keiRow.Field(Of String)("FormulaKbn7"), keiRow.Field(Of String)("FormulaKbn8"), _
                                keiRow.Field(Of String)("Formula1"), keiRow.Field(Of String)("Formula2"), keiRow.Field(Of String)("Formula3"), _
                                keiRow.Field(Of String)("Formula4"), keiRow.Field(Of String)("Formula5"), keiRow.Field(Of String)("Formula6"), _
                                keiRow.Field(Of String)("Formula7"), keiRow.Field(Of String)("Formula8"), _
                                shainRow.Field(Of Integer)("RowNo"))

                        End If

                    End If

                End If

            End Sub)

        Return calcData

    End Function
#End Region

#Region "計算対象テーブルマスタ更新（支給）"
    ''' <summary>
    ''' Hands each matching calc row to CalcFormulaData, once per pairing with calcKintaiData rows.
    ''' A statement row pairs with a calc row when its Nendo and Tuki equal the calc row's
    ''' SeisanNendo and SeisanTuki and its AtenaID, KoumokuKbn and KoumokuID also agree. The calc
    ''' row then needs a keisanTableData row with the same KeisanShikiID, KoumokuKbn and KoumokuID.
    ''' keisanTableData is narrowed here by keisanshikiID rather than by date; the date test is made
    ''' on the calc row's SeisanTekiyouDate.
    ''' </summary>
    Private Sub UpdateShikyuKeisanTable(ByVal tekiyoDate As String, _
                                        ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                        ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable, _
                                        ByVal keisanTableData As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableDataTable, _
                                        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                        ByVal keisanshikiID As Integer, _
                                        ByVal koumokuKbn As String, _
                                        ByVal koumokuID As Integer, _
                                        ByVal koyouKbnID As Integer)

        ' Each Group Join with DefaultIfEmpty is a left join into calcKintaiData. Slot 4 looks for
        ' a row whose KoumokuKbn and KoumokuID equal the calc row's FormulaKbn4 and KomokuID4 for
        ' the same Nendo, Tuki and AtenaID, and slot 5 does the same with FormulaKbn5 and
        ' KomokuID5. No match yields Nothing and keeps the row. Several matches multiply it, so 2
        ' slot-4 rows and 3 slot-5 rows give 6 results for one calc row.
        Dim tableUpdRows = From shiki_row In CType(calcShikyuData, DataTable).AsEnumerable _
                           Join keisan_row In calcData.AsEnumerable _
                             On New With {Key .Nendo = shiki_row.Field(Of Integer)("Nendo"), _
                                          Key .Tuki = shiki_row.Field(Of Integer)("Tuki"), _
                                          Key .AtenaID = shiki_row.Field(Of Integer)("AtenaID"), _
                                          Key .KoumokuKbn = shiki_row.Field(Of String)("KoumokuKbn"), _
                                          Key .KoumokuID = shiki_row.Field(Of Integer)("KoumokuID")} _
                           Equals New With {Key .Nendo = keisan_row.Field(Of Integer)("SeisanNendo"), _
                                            Key .Tuki = keisan_row.Field(Of Integer)("SeisanTuki"), _
                                            Key .AtenaID = keisan_row.Field(Of Integer)("AtenaID"), _
                                            Key .KoumokuKbn = keisan_row.Field(Of String)("KoumokuKbn"), _
                                            Key .KoumokuID = keisan_row.Field(Of Integer)("KoumokuID")} _
                           Join kei_row In CType(keisanTableData, DataTable).AsEnumerable.Where(Function(row) row.Field(Of Integer)("KeisanShikiID") = keisanshikiID) _
                             On New With {Key .KeisanShikiID = keisan_row.Field(Of Integer)("KeisanShikiID"), _
                                          Key .KoumokuKbn = keisan_row.Field(Of String)("KoumokuKbn"), _
                                          Key .KoumokuID = keisan_row.Field(Of Integer)("KoumokuID")} _
                           Equals New With {Key .KeisanShikiID = kei_row.Field(Of Integer)("KeisanShikiID"), _
                                            Key .KoumokuKbn = kei_row.Field(Of String)("KoumokuKbn"), _
                                            Key .KoumokuID = kei_row.Field(Of Integer)("KoumokuID")} _
                           Group Join kintai4 In CType(calcKintaiData, DataTable).AsEnumerable _
                             On New With {Key .Nendo = shiki_row.Field(Of Integer)("Nendo"), _
                                          Key .Tuki = shiki_row.Field(Of Integer)("Tuki"), _
                                          Key .AtenaID = shiki_row.Field(Of Integer)("AtenaID"), _
                                          Key .KoumokuKbn = keisan_row.Field(Of String)("FormulaKbn4"), _
                                          Key .KoumokuID = keisan_row.Field(Of Integer)("KomokuID4")} _
                           Equals New With {Key .Nendo = kintai4.Field(Of Integer)("Nendo"), _
                                            Key .Tuki = kintai4.Field(Of Integer)("Tuki"), _
                                            Key .AtenaID = kintai4.Field(Of Integer)("AtenaID"), _
                                            Key .KoumokuKbn = kintai4.Field(Of String)("KoumokuKbn"), _
                                            Key .KoumokuID = kintai4.Field(Of Integer)("KoumokuID")} _
                             Into kintai_sub4 = Group _
                           From kintai_row4 In kintai_sub4.DefaultIfEmpty _
                           Group Join kintai5 In CType(calcKintaiData, DataTable).AsEnumerable _
                             On New With {Key .Nendo = shiki_row.Field(Of Integer)("Nendo"), _
                                          Key .Tuki = shiki_row.Field(Of Integer)("Tuki"), _
                                          Key .AtenaID = shiki_row.Field(Of Integer)("AtenaID"), _
                                          Key .KoumokuKbn = keisan_row.Field(Of String)("FormulaKbn5"), _
                                          Key .KoumokuID = keisan_row.Field(Of Integer)("KomokuID5")} _
                           Equals New With {Key .Nendo = kintai5.Field(Of Integer)("Nendo"), _
                                            Key .Tuki = kintai5.Field(Of Integer)("Tuki"), _
                                            Key .AtenaID = kintai5.Field(Of Integer)("AtenaID"), _
                                            Key .KoumokuKbn = kintai5.Field(Of String)("KoumokuKbn"), _
                                            Key .KoumokuID = kintai5.Field(Of Integer)("KoumokuID")} _
                             Into kintai_sub5 = Group _
                           From kintai_row5 In kintai_sub5.DefaultIfEmpty _
                           Where keisan_row.SeisanTekiyouDate = tekiyoDate _
                               AndAlso keisan_row.KoyouKeitaiID = koyouKbnID _
                               AndAlso keisan_row.KeisanShikiID = keisanshikiID _
                               AndAlso keisan_row.KoumokuKbn = koumokuKbn _
                               AndAlso keisan_row.KoumokuID = koumokuID

        ' ToList fixes every pairing before CalcFormulaData runs, so changes it makes to these
        ' tables do not alter which pairings are visited. A calc row repeated by several
        ' calcKintaiData matches is passed once for each repeat.
        tableUpdRows.ToList.ForEach( _
            Sub(tbl)

                ' The same calc row goes in as both keisan_row and gunshuTaisyou, with isDelete
                ' and isShikyu set and isSankou and isNenmatu cleared. shiki_row, sankoData,
                ' calcData and shikiData are Nothing. kinData is Nothing when no calcKintaiData
                ' row matched slot 4.
                CalcFormulaData(shiki_row:=Nothing, keisan_row:=tbl.keisan_row, kinData:=tbl.kintai_row4, sankoData:=Nothing, _
                                    calcData:=Nothing, shikiData:=Nothing, _
                                    isDelete:=True, isSankou:=False, gunshuTaisyou:=tbl.keisan_row, _
                                    isNenmatu:=False, keisanshikiID:=keisanshikiID, isShikyu:=True, _
                                    koumokuKbn:=koumokuKbn, koumokuID:=koumokuID, koyouKbnID:=koyouKbnID _
                                    )
            End Sub)

    End Sub
#End Region

#Region "支給計算結果の更新"
    ''' <summary>
    ''' Writes each calc row's KeisanKekkaSum back through one named update query for each pairing
    ''' of statement row, calc row and shikyuData row. Statement and calc rows pair on the same five
    ''' keys as in UpdateShikyuKeisanTable. Only statement rows whose TekiyouDate, KoyouKeitaiID,
    ''' KoumokuID and KoumokuKbn equal the arguments are kept.
    ''' </summary>
    Private Sub UpdateShikyuCalcResult(ByVal tekiyoDate As String, _
                                ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                 ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable, _
                                 ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
                                 ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, _
                                 ByVal koumokuKbn As String, _
                                 ByVal koumokuID As Integer, _
                                 ByVal koyouKbnID As Integer)

        ' A Group Join followed by From over the group, with no DefaultIfEmpty, acts as an inner
        ' join. A statement row with no shikyuData row that has the same KoumokuKbn and
        ' ShikyuKeisanJun and KoyouKbn equal to koyouKbnID gets no update. A statement row with
        ' two such rows is updated twice.
        Dim rows = From shiki_row In CType(calcShikyuData, DataTable).AsEnumerable _
                   Join calc_row In calcData.AsEnumerable _
                       On New With {Key .Nendo = shiki_row.Field(Of Integer)("Nendo"),
                                    Key .Tuki = shiki_row.Field(Of Integer)("Tuki"),
                                    Key .AtenaID = shiki_row.Field(Of Integer)("AtenaID"),
                                    Key .KoumokuKbn = shiki_row.Field(Of String)("KoumokuKbn"),
                                    Key .KoumokuID = shiki_row.Field(Of Integer)("KoumokuID")} _
                   Equals New With {Key .Nendo = calc_row.Field(Of Integer)("SeisanNendo"), _
                                    Key .Tuki = calc_row.Field(Of Integer)("SeisanTuki"), _
                                    Key .AtenaID = calc_row.Field(Of Integer)("AtenaID"), _
                                    Key .KoumokuKbn = calc_row.Field(Of String)("KoumokuKbn"), _
                                    Key .KoumokuID = calc_row.Field(Of Integer)("KoumokuID")} _
                   Group Join shikyu_cd In CType(shikyuData, DataTable).AsEnumerable.Where(Function(row) row.Field(Of Integer)("KoyouKbn") = koyouKbnID) _
                       On New With {Key .KoumokuKbn = shiki_row.Field(Of String)("KoumokuKbn"), _
                                    Key .ShikyuKeisanJun = shiki_row.Field(Of Integer)("ShikyuKeisanJun")} _
                   Equals New With {Key .KoumokuKbn = shikyu_cd.Field(Of String)("KoumokuKbn"), _
                                    Key .ShikyuKeisanJun = shikyu_cd.Field(Of Integer)("ShikyuKeisanJun")} _
                       Into shikyu_sub = Group _
                   From shikyu_row In shikyu_sub _
                   Where shiki_row.Field(Of String)("TekiyouDate") = tekiyoDate _
                       AndAlso shiki_row.Field(Of Integer)("KoyouKeitaiID") = koyouKbnID _
                       AndAlso shiki_row.Field(Of Integer)("KoumokuID") = koumokuID _
                       AndAlso shiki_row.Field(Of String)("KoumokuKbn") = koumokuKbn

        ' The query is materialized before the first update, so the update calls cannot change
        ' which rows are visited.
        rows.ToList.ForEach( _
            Sub(tbl)
                ' The positional arguments must follow the parameter order of
                ' UpdateT_NkyKyuyoMeisaiShikyuDataQuery. KoumokuID, KoumokuKbn and ShimeKojoKbn
                ' come from the shikyuData row matched by ShikyuKeisanJun, not from the statement
                ' row. Nendo, Tuki, SeikyuKbn, AtenaID and SeisanKbn come from the first
                ' basicInfoData row on every call, so Item(0) throws if that table is empty and
                ' rows is not. KoyouKeitaiID and KeisanShikiID come from the statement row, and
                ' RowNo comes from the calc row.
                UpdateQuery(Of NkyKyuyoMeisaiShikyuTableAdapter _
                                    , NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable _
                                    , NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow)("UpdateT_NkyKyuyoMeisaiShikyuDataQuery", _
                                       tbl.calc_row.KeisanKekkaSum, _
                                       tbl.shikyu_row.Field(Of Integer)("KoumokuID"), _
                                       tbl.shikyu_row.Field(Of String)("KoumokuKbn"), _
                                       tbl.shikyu_row.Field(Of String)("ShimeKojoKbn"), _
                                       basicInfoData.Item(0).Nendo, _
                                       basicInfoData.Item(0).Tuki, _
                                       basicInfoData.Item(0).SeikyuKbn, _
                                       basicInfoData.Item(0).AtenaID, _
                                       basicInfoData.Item(0).SeisanKbn, _
                                       tbl.shiki_row.Field(Of Integer)("KoyouKeitaiID"), _
                                       tbl.shiki_row.Field(Of Integer)("KeisanShikiID"), _
                                       tbl.calc_row.RowNo)
            End Sub)

    End Sub
#End Region
#End Region
#End Region


End Class

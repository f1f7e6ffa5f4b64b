' Recomputes the derived amount columns of in-memory payroll calculation rows for one payment item
' of one employment category, then stamps the formula rows that drove the computation. Unit price,
' payment and breakdown rows are first spread into four keyed work tables. Each row of those
' tables pushes a setting value and a taxable figure onto the calcData row with the same key.
' Attendance rows linked to the item go into a fifth table that is only used later, in a left
' join. Payment rows are then joined to their calc row, the chosen formula, and optionally a unit
' price row and an employee payment row, and each match adds unit-price-based amounts onto the
' calc row. The steps depend on this order, and only calcData has its changes accepted at the end.
Option Strict On
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "更新 - 計算方式"

    ''=========================================================================================
    ''<summary>
    ''計算方式を更新します.
    ''</summary>
    ''<param name="koyouKbnID">雇用区分ID</param>
    ''<param name="koumokuKbn">項目区分</param>
    ''<param name="koumokuID">項目ID</param>
    ''<param name="tekiyoDate">適用日</param>
    ''<param name="calcShikyuData">計算支給データテーブル</param>
    ''<param name="calcData">計算データテーブル</param>
    ''<param name="keisanShikiData">計算式データテーブル</param>
    ''<param name="calcKintaiData">計算勤怠データテーブル</param>
    ''<param name="calcTankaData">計算単価データテーブル</param>
    ''<param name="calcUchiwakeData">計算内訳データテーブル</param>
    ''<param name="shikyuData">支給データテーブル</param>
    ''<param name="shainInfoData">社員情報データテーブル</param>
    ''<param name="tankaData">単価データテーブル</param>
    ''<param name="shainShikyuData">社員支給データテーブル</param>
    ''<param name="shikyuHasuShori">支給端数処理</param>
    ''<param name="keisanshikiID">計算式ID</param>
    ''<param name="isIncludeTanka">単価を含むか</param>
    ''=========================================================================================
    Private Sub UpdateShikyuKeisanShiki( _
ByVal koyouKbnID As Integer, _
ByVal koumokuKbn As String, _
ByVal koumokuID As Integer, _
ByVal tekiyoDate As String, _
ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
ByVal calcData As CNkyKyuyoCalcData.C_NkyKyuyoCalcDataTable, _
ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
ByVal calcUchiwakeData As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeDataTable, _
ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
ByVal tankaData As NkyKyuyoTankaData.M_NkyKyuyoTankaDataTable, _
ByVal shainShikyuData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuDataTable, _
ByVal shikyuHasuShori As String, _
ByVal keisanshikiID As Integer, _
ByVal isIncludeTanka As Boolean)

        ' 対象項目のみを削除
        Dim changeKaziTaishoData = New DataTable
        ' Schema shared by all five work tables: Tsuki, Kai, KanriID, KoumokuKbn and KoumokuID
        ' together form the calcData key, KoumokuSetteichi is the value handed to
        ' SetKoumokuSetteiti, and KazeiTaisho is the taxable figure. This first instance,
        ' changeKaziTaishoData, collects the attendance-linked rows; it is left out of the union
        ' step and only feeds the left join that adds KazeiTaisho in the final step.
        changeKaziTaishoData.Columns.Add("Tsuki", GetType(Int32))
        changeKaziTaishoData.Columns.Add("Kai", GetType(Int32))
        changeKaziTaishoData.Columns.Add("KanriID", GetType(Int32))
        changeKaziTaishoData.Columns.Add("KoumokuKbn", GetType(String))
        changeKaziTaishoData.Columns.Add("KoumokuID", GetType(Int32))
        changeKaziTaishoData.Columns.Add("KoumokuSetteichi", GetType(Decimal))
        changeKaziTaishoData.Columns.Add("KazeiTaisho", GetType(Decimal))

        ' Clone copies the seven columns but no rows, so these four tables start empty with
        ' identical schemas. Each receives one row per source row in the three loading steps
        ' below, and the four rows for a source row differ only in which amount lands in
        ' KazeiTaisho.
        Dim changeHosyoTaishoData As DataTable = changeKaziTaishoData.Clone
        Dim changeJitsudouTaishoData As DataTable = changeKaziTaishoData.Clone
        Dim changeKazeiNaibuTaishoData As DataTable = changeKaziTaishoData.Clone
        Dim changeHosyoNaibuTaishoData As DataTable = changeKaziTaishoData.Clone

        ' 単価算出
        Call (From tankaRow In calcTankaData _
              Select New Object() _
                      { _
                      CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("Shigyou"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("Kazei"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("Hoshou"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("Jissu"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("KazeiNaibu"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(tankaRow("HoshouNaibu"), Decimal) * CType(tankaRow("Tanka"), Decimal) _
                      , CType(CStr(tankaRow("Tsuki")), Integer) _
                      , CType(CStr(tankaRow("Kai")), Integer) _
                      , CType(CStr(tankaRow("KanriNoID")), Integer) _
                      , CType(CStr(tankaRow("KoumokuKbn")), String) _
                      , CType(CStr(tankaRow("KoumokuID")), Integer) _
                      }).ToList.ForEach(Sub(bind As Object())

                                            ' Array slots here are 0 Tanka, 1 to 6 the Shigyou,
                                            ' Kazei, Hoshou, Jissu, KazeiNaibu and HoshouNaibu
                                            ' factors each multiplied by Tanka, and 7 to 11 the
                                            ' key. Every table takes slot 1 as KoumokuSetteichi;
                                            ' this one takes slot 3 as KazeiTaisho, e.g. Tanka
                                            ' 1000 with Shigyou 2 and Hoshou 0.5 stores 2000 and
                                            ' 500. Values pass through CStr and back, so they are
                                            ' formatted and parsed with the current culture.
                                            changeHosyoTaishoData.Rows.Add(
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), Integer),
                                                CType(CStr(bind(10)), String),
                                                CType(CStr(bind(11)), Integer),
                                                CType(CStr(bind(1)), Decimal),
                                                CType(CStr(bind(3)), Decimal))

                                            ' Same key and KoumokuSetteichi as the row above;
                                            ' KazeiTaisho is slot 4, the Jissu factor times Tanka.
                                            changeJitsudouTaishoData.Rows.Add(
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), Integer),
                                                CType(CStr(bind(10)), String),
                                                CType(CStr(bind(11)), Integer),
                                                CType(CStr(bind(1)), Decimal),
                                                CType(CStr(bind(4)), Decimal))

                                            ' KazeiTaisho here is slot 5, the KazeiNaibu factor
                                            ' times Tanka.
                                            changeKazeiNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), Integer),
                                                CType(CStr(bind(10)), String),
                                                CType(CStr(bind(11)), Integer),
                                                CType(CStr(bind(1)), Decimal),
                                                CType(CStr(bind(5)), Decimal))

                                            ' KazeiTaisho here is slot 6, the HoshouNaibu factor
                                            ' times Tanka; this table is walked last in the union
                                            ' step, so its value is the one that remains on a calc
                                            ' row.
                                            changeHosyoNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), Integer),
                                                CType(CStr(bind(10)), String),
                                                CType(CStr(bind(11)), Integer),
                                                CType(CStr(bind(1)), Decimal),
                                                CType(CStr(bind(6)), Decimal))
                                        End Sub)

        ' 金額算出
        Call (From dataRow In calcShikyuData _
              Select New Object() _
                      { _
                      CType(CStr(dataRow("ShigyouKingaku")), Decimal) _
                      , CType(CStr(dataRow("KazeiKingaku")), Decimal) _
                      , CType(CStr(dataRow("HoshouKingaku")), Decimal) _
                      , CType(CStr(dataRow("JissuKingaku")), Decimal) _
                      , CType(CStr(dataRow("KazeiNaibuKingaku")), Decimal) _
                      , CType(CStr(dataRow("HoshouNaibuKingaku")), Decimal) _
                      , CType(CStr(dataRow("Tsuki")), Integer) _
                      , CType(CStr(dataRow("Kai")), Integer) _
                      , CType(CStr(dataRow("KanriNoID")), Integer) _
                      , CType(CStr(dataRow("KoumokuKbn")), String) _
                      , CType(CStr(dataRow("KoumokuID")), Integer) _
                      , CType(CStr(dataRow("ShikyuKingaku")), Decimal) _
                      , CType(CStr(dataRow("KazeiTaisho")), Decimal) _
                      }).ToList.ForEach(Sub(bind As Object())

                                            ' Slots differ from the unit price step: 0 to 5 are
                                            ' the six stored amounts, 6 to 10 the key, 11
                                            ' ShikyuKingaku and 12 KazeiTaisho. All four tables
                                            ' take ShikyuKingaku as KoumokuSetteichi, and this one
                                            ' takes HoshouKingaku (slot 2) as KazeiTaisho.
                                            changeHosyoTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), String),
                                                CType(CStr(bind(10)), Integer),
                                                CType(CStr(bind(11)), Decimal),
                                                CType(CStr(bind(2)), Decimal))

                                            ' KazeiTaisho is JissuKingaku, slot 3.
                                            changeJitsudouTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), String),
                                                CType(CStr(bind(10)), Integer),
                                                CType(CStr(bind(11)), Decimal),
                                                CType(CStr(bind(3)), Decimal))

                                            ' KazeiTaisho is KazeiNaibuKingaku, slot 4.
                                            changeKazeiNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), String),
                                                CType(CStr(bind(10)), Integer),
                                                CType(CStr(bind(11)), Decimal),
                                                CType(CStr(bind(4)), Decimal))

                                            ' KazeiTaisho is HoshouNaibuKingaku, slot 5, which is
                                            ' the figure that survives for keys found only in
                                            ' payment and unit price data.
                                            changeHosyoNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(9)), String),
                                                CType(CStr(bind(10)), Integer),
                                                CType(CStr(bind(11)), Decimal),
                                                CType(CStr(bind(5)), Decimal))
                                        End Sub)

        ' 差異額の計算
        Call (From uchiwakeDataRow In calcUchiwakeData _
              Select New Object() _
                      { _
                      CType(CStr(uchiwakeDataRow.SateiKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.KazeiKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.HoshouKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.JissuKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.KazeiNaibuKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.HoshouNaibuKingaku), Decimal) _
                      , CType(CStr(uchiwakeDataRow.Tsuki), Integer) _
                      , CType(CStr(uchiwakeDataRow.Kai), Integer) _
                      , CType(CStr(uchiwakeDataRow.KanriNoID), Integer) _
                      , CType(CStr(uchiwakeDataRow.MotoKoumokuKbn), String) _
                      , CType(CStr(uchiwakeDataRow.MotoKoumokuID), Integer) _
                      , CType(CStr(uchiwakeDataRow.SakiKoumokuKbn), String) _
                      , CType(CStr(uchiwakeDataRow.SakiKoumokuID), Integer) _
                      }).ToList.ForEach(Sub(bind As Object())

                                            ' Breakdown rows are keyed by their Saki item (slots
                                            ' 11 and 12), not the Moto item, so the update lands
                                            ' on the destination item's calc row. SateiKingaku
                                            ' becomes KoumokuSetteichi and KazeiTaisho is fixed at
                                            ' 0, which Math.Max in the union step keeps at 0.
                                            changeHosyoTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(11)), String),
                                                CType(CStr(bind(12)), Integer),
                                                CType(CStr(bind(0)), Decimal),
                                                CType(0, Decimal))

                                            ' Identical to the Hosyo row above; all four tables
                                            ' get the same breakdown row.
                                            changeJitsudouTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(11)), String),
                                                CType(CStr(bind(12)), Integer),
                                                CType(CStr(bind(0)), Decimal),
                                                CType(0, Decimal))

                                            changeKazeiNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(11)), String),
                                                CType(CStr(bind(12)), Integer),
                                                CType(CStr(bind(0)), Decimal),
                                                CType(0, Decimal))

                                            ' Because breakdown rows are added after unit price
                                            ' and payment rows, this row is the last one for its
                                            ' key in the last table walked, so such a key ends
                                            ' with KazeiTaisho 0.
                                            changeHosyoNaibuTaishoData.Rows.Add(
                                                CType(CStr(bind(6)), Integer),
                                                CType(CStr(bind(7)), Integer),
                                                CType(CStr(bind(8)), Integer),
                                                CType(CStr(bind(11)), String),
                                                CType(CStr(bind(12)), Integer),
                                                CType(CStr(bind(0)), Decimal),
                                                CType(0, Decimal))

                                        End Sub)

        ' 勤怠項目の対象データ作成
        Call (From kintaiRow In calcKintaiData _
              Join shikyuRow In (From shikyuItem In shikyuData _
                                 Where shikyuItem("Shikyuu_Koumoku_Kbn").ToString = koumokuKbn AndAlso _
                                       CInt(shikyuItem("Shikyuu_Koumoku_ID")) = koumokuID) _
              On kintaiRow("KoumokuID") Equals shikyuRow("Kintai_Koumoku_ID") _
              Group Join shainInfoRow In (From shainItem In shainInfoData _
                                          Where CInt(shainItem("Koyou_Kbn_ID")) = koyouKbnID) _
              On kintaiRow("KanriNoID") Equals shainInfoRow("Kanri_ID") _
              Into shainInfoGroup = Group _
              From shainInfoItem In shainInfoGroup _
              Select New Object() _
                      { _
                      CType(CStr(kintaiRow("Tsuki")), Integer) _
                      , CType(CStr(kintaiRow("Kai")), Integer) _
                      , CType(CStr(shainInfoItem("Kanri_ID")), Integer) _
                      , koumokuKbn _
                      , koumokuID _
                      , CType(CStr(kintaiRow("Setteichi")), Decimal) _
                      , CType(CStr(kintaiRow("Setteichi")), Decimal) _
                      }).ToList.ForEach(Sub(bind As Object())

                                            ' Source rows are attendance rows whose KoumokuID is
                                            ' linked in shikyuData to the item being updated, kept
                                            ' only for KanriNoIDs found in shainInfoData under
                                            ' koyouKbnID. shainInfoGroup is read without
                                            ' DefaultIfEmpty, so the group join acts as an inner
                                            ' join. The key is rewritten to koumokuKbn and
                                            ' koumokuID, and Setteichi fills both value columns,
                                            ' e.g. 3.5 becomes 3.5 and 3.5. The join keys are
                                            ' DataRow values typed Object, so a pair matches only
                                            ' when both columns hold the same boxed type and
                                            ' value.
                                            changeKaziTaishoData.Rows.Add(
                                                CType(CStr(bind(0)), Integer),
                                                CType(CStr(bind(1)), Integer),
                                                CType(CStr(bind(2)), Integer),
                                                CType(CStr(bind(3)), String),
                                                CType(CStr(bind(4)), Integer),
                                                CType(CStr(bind(5)), Decimal),
                                                CType(CStr(bind(6)), Decimal))
                                        End Sub)

        ' 対象項目のみを削除
        changeHosyoTaishoData.AsEnumerable.Union(changeJitsudouTaishoData.AsEnumerable) _
            .Union(changeKazeiNaibuTaishoData.AsEnumerable) _
            .Union(changeHosyoNaibuTaishoData.AsEnumerable) _
            .ToList.ForEach(Sub(dr As DataRow)
                                ' calcDataから減算
                                Dim matchUchiwakeRecord = From row In calcData _
                                   Where row.Tsuki = CInt(dr("Tsuki")) And _
                                         row.Kai = CInt(dr("Kai")) And _
                                         row.KanriNoID = CInt(dr("KanriID")) And _
                                         row.KoumokuKbn = dr("KoumokuKbn").ToString AndAlso _
                                         row.KoumokuID = CInt(dr("KoumokuID"))


                                ' Work rows with no calcData match are skipped. Union compares
                                ' DataRow references, so every row of the four tables is kept,
                                ' walked in Hosyo, Jitsudou, KazeiNaibu, HosyoNaibu order, and a
                                ' calc row is updated once per matching work row. The query is
                                ' deferred, so Count and the (0) indexer each run the filter
                                ' again.
                                If matchUchiwakeRecord.Count > 0 Then
                                    ' Only the first match is updated; the five key columns are
                                    ' expected to pick out a single calc row.
                                    matchUchiwakeRecord(0).SetKoumokuSetteiti( _
                                    CType(dr("KoumokuSetteichi"), Decimal))
                                    ' This is an assignment, so the last matching work row wins.
                                    ' That is the HosyoNaibu table's last row for the key: 0 when
                                    ' breakdown data has the key, otherwise the HoshouNaibu-based
                                    ' amount of its last payment or unit price row. Negatives
                                    ' clamp to 0, e.g. -300 is stored as 0. The final step adds
                                    ' attendance values onto this result, so this loop must run
                                    ' before it or those additions would be overwritten.
                                    matchUchiwakeRecord(0).KazeiTaisho = Math.Max(CType(dr("KazeiTaisho"), Decimal), 0)
                                End If

                            End Sub)

        ' 単価・金額・内訳・差異額を元に計算式を組み込み
        Call (From shikyuRow In calcShikyuData _
              Join calcRow In calcData _
              On CInt(shikyuRow("Tsuki")) Equals calcRow.Tsuki _
              And CInt(shikyuRow("Kai")) Equals calcRow.Kai _
              And CInt(shikyuRow("KanriNoID")) Equals calcRow.KanriNoID _
              And shikyuRow("KoumokuKbn").ToString Equals calcRow.KoumokuKbn _
              And CInt(shikyuRow("KoumokuID")) Equals calcRow.KoumokuID _
              Join keisanshikiRow In (From keisanshikiItem In keisanShikiData _
                                      Where CInt(keisanshikiItem("Koyou_Kbn_ID").ToString) = koyouKbnID AndAlso _
                                            keisanshikiItem("Shikyuu_Koumoku_Kbn").ToString = koumokuKbn AndAlso _
                                            CInt(keisanshikiItem("Shikyuu_Koumoku_ID").ToString) = koumokuID AndAlso _
                                            CInt(keisanshikiItem("ID").ToString) = keisanshikiID) _
              On shikyuRow("Tsuki") Equals keisanshikiRow("Tsuki") _
              And shikyuRow("Kai") Equals keisanshikiRow("Kai") _
              And shikyuRow("KanriNoID") Equals keisanshikiRow("Kanri_ID") _
              Group Join kaziRow In changeKaziTaishoData _
              On calcRow.Tsuki Equals CInt(kaziRow("Tsuki")) _
              And calcRow.Kai Equals CInt(kaziRow("Kai")) _
              And calcRow.KanriNoID Equals CInt(kaziRow("KanriID")) _
              And calcRow.KoumokuKbn Equals kaziRow("KoumokuKbn").ToString _
              And calcRow.KoumokuID Equals CInt(kaziRow("KoumokuID")) _
              Into kaziGroup = Group _
              From kaziItem In kaziGroup.DefaultIfEmpty _
              Group Join tankaRow In (From tankaDataItem In tankaData _
                                      Where CInt(tankaDataItem("Koyou_Kbn_ID").ToString) = koyouKbnID) _
              On keisanshikiRow("Shikyuu_Tankace_Koumoku_Kbn") Equals tankaRow("Koumoku_Kbn") _
              And keisanshikiRow("Shikyuu_Tankace_Koumoku_ID") Equals tankaRow("Koumoku_ID") _
              Into tankaGroup = Group _
              From tankaItem In tankaGroup.DefaultIfEmpty _
              Group Join shainKyuyoRow In (From shainKyuyoData In shainShikyuData _
                                           Where CInt(shainKyuyoData("Koyou_Kbn_ID").ToString) = koyouKbnID) _
              On CInt(keisanshikiRow("Kanri_ID")) Equals CInt(shainKyuyoRow("Kanri_ID")) _
              And CInt(keisanshikiRow("Tsuki")) Equals CInt(shainKyuyoRow("Tsuki")) _
              And CInt(keisanshikiRow("Kai")) Equals CInt(shainKyuyoRow("Kai")) _
              And keisanshikiRow("Shikyuu_Tankace_Koumoku_Kbn").ToString Equals shainKyuyoRow("Koumoku_Kbn").ToString _
              And CInt(keisanshikiRow("Shikyuu_Tankace_Koumoku_ID")) Equals CInt(shainKyuyoRow("Koumoku_ID")) _
              Into shainKyuyoGroup = Group _
              From shainKyuyoItem In shainKyuyoGroup.DefaultIfEmpty _
              Where shikyuRow("KoumokuKbn").ToString = keisanshikiRow("Shikyuu_Kisan_Koumoku_Kbn").ToString AndAlso _
                    CInt(shikyuRow("KoumokuID")) = CInt(keisanshikiRow("Shikyuu_Kisan_Koumoku_ID").ToString) AndAlso _
                    (tankaItem Is Nothing OrElse CInt(calcRow("Setteichi")) <> 0 OrElse isIncludeTanka) _
              ).ToList.ForEach(Sub(resultData)

                                   ' Each resultData is one combination from the query above. A
                                   ' payment row is inner-joined to its calc row on the five keys,
                                   ' then to the formula row with the given keisanshikiID for the
                                   ' same Tsuki, Kai and Kanri_ID. It is then left-joined to
                                   ' attendance work rows, to unit price rows of the formula's
                                   ' Tankace item and to employee payment rows for that item. The
                                   ' Where keeps only payment rows whose item is the formula's
                                   ' Kisan item, and several matches in any left join give several
                                   ' results for the same calc row.
                                   Dim AnbunbunshiKbn As String = String.Empty
                                   ' When a unit price row was found, the Where keeps the result
                                   ' only if CInt of the calc row's Setteichi is non-zero or
                                   ' isIncludeTanka is True. CInt rounds half to even, so a
                                   ' Setteichi of 0.5 counts as zero and is skipped, while 0.6 is
                                   ' kept.
                                   Dim AnbunbunshiID As Integer = 0
                                   ' Each Kbn/ID pair names the calcData item whose Setteichi
                                   ' supplies the ratio numerator (Anbun) or denominator (Anbo);
                                   ' an empty Kbn leaves that part at 1.
                                   Dim AnbobunshiKbn As String = String.Empty
                                   Dim AnbobunshiID As Integer = 0
                                   ' Both branches below assign tekiyoDate, so
                                   ' Sys_Tanka_Tekiyou_Bi always ends equal to Tanka_Tekiyou_Bi.
                                   Dim strSysTekiyouDate As String = String.Empty

                                   ' An employee payment row, when matched, takes precedence as
                                   ' the source of the ratio items.
                                   If resultData.shainKyuyoItem IsNot Nothing Then
                                       AnbunbunshiKbn = CType(resultData.shainKyuyoItem("Anbunbunshi_Koumoku_Kbn"), String)
                                       AnbunbunshiID = CType(resultData.shainKyuyoItem("Anbunbunshi_Koumoku_ID"), Integer)
                                       AnbobunshiKbn = CType(resultData.shainKyuyoItem("Anbobunshi_Koumoku_Kbn"), String)
                                       AnbobunshiID = CType(resultData.shainKyuyoItem("Anbobunshi_Koumoku_ID"), Integer)
                                       strSysTekiyouDate = tekiyoDate
                                   Else
                                       ' Otherwise the ratio items come from the shikyuData
                                       ' definition of the unit price item. With no unit price row
                                       ' either, the Kbns stay empty, but tankaValue then returns
                                       ' 0 regardless.
                                       If resultData.tankaItem IsNot Nothing Then
                                           ' The unit price row's Koumoku_Kbn and Koumoku_ID equal
                                           ' the formula's Tankace item through the join; keys
                                           ' here go through ToString and CInt, so differing
                                           ' column types do not block a match.
                                           Dim matchShikyuRow = ( _
                                              From shikyuRow In shikyuData _
                                              Let koyouKbnID_ = CInt(shikyuRow("Koyou_Kbn_ID").ToString) _
                                              , shikyuKoumokuKbn = shikyuRow("Shikyuu_Koumoku_Kbn").ToString _
                                              , shikyuKoumokuID = CInt(shikyuRow("Shikyuu_Koumoku_ID").ToString) _
                                              Where koyouKbnID_ = koyouKbnID _
                                              AndAlso shikyuKoumokuKbn = CType(resultData.tankaItem("Koumoku_Kbn"), String) _
                                              AndAlso shikyuKoumokuID = CInt(resultData.tankaItem("Koumoku_ID")) _
                                              Select shikyuRow).ToList
                                           ' Only the first matching definition is used; no match
                                           ' leaves both ratio parts at 1.
                                           If matchShikyuRow.Count > 0 Then
                                               AnbunbunshiKbn = CType(matchShikyuRow(0)("Kyuyo_Meisai_Kihon_ID_ANBunbunsi_Koumoku_Kbn"), String)
                                               AnbunbunshiID = CType(matchShikyuRow(0)("Kyuyo_Meisai_Kihon_ID_ANBunbunsi_Koumoku_ID"), Integer)
                                               AnbobunshiKbn = CType(matchShikyuRow(0)("Kyuyo_Meisai_Kihon_ID_ANBunbosi_Koumoku_Kbn"), String)
                                               AnbobunshiID = CType(matchShikyuRow(0)("Kyuyo_Meisai_Kihon_ID_ANBunbosi_Koumoku_ID"), Integer)
                                           End If
                                       End If
                                       strSysTekiyouDate = tekiyoDate
                                   End If

                                   ' 単価算出項目に安分分子分母を加える
                                   Dim AnbunbunshiSettei As Decimal = 1
                                   ' Defaults of 1 keep a part neutral when its item is not
                                   ' configured or has no calc row, e.g. numerator 15 with no
                                   ' denominator item gives a factor of 15.
                                   Dim AnbobunshiSettei As Decimal = 1

                                   ' The numerator item is looked up among calcData rows sharing
                                   ' the current calc row's Tsuki, Kai and KanriNoID, so the ratio
                                   ' is taken per key group.
                                   If Not AnbunbunshiKbn = String.Empty Then
                                       ' Deferred query; Count and the (0) indexer each scan
                                       ' calcData again.
                                       Dim keisanRows = _
                                           From dr In calcData _
                                           Where dr.Tsuki = resultData.calcRow.Tsuki AndAlso _
                                                 dr.Kai = resultData.calcRow.Kai AndAlso _
                                                 dr.KanriNoID = resultData.calcRow.KanriNoID AndAlso _
                                                 dr.KoumokuKbn = AnbunbunshiKbn AndAlso _
                                                 dr.KoumokuID = AnbunbunshiID

                                       ' A missing calc row leaves the numerator at 1 rather than
                                       ' 0.
                                       If keisanRows.Count > 0 Then
                                           AnbunbunshiSettei = CType(keisanRows(0)("Setteichi"), Decimal)
                                       End If

                                   End If

                                   ' The denominator lookup mirrors the numerator one, with the
                                   ' same key group.
                                   If Not AnbobunshiKbn = String.Empty Then
                                       Dim keisanRows = _
                                           From dr In calcData _
                                           Where dr.Tsuki = resultData.calcRow.Tsuki AndAlso _
                                                 dr.Kai = resultData.calcRow.Kai AndAlso _
                                                 dr.KanriNoID = resultData.calcRow.KanriNoID AndAlso _
                                                 dr.KoumokuKbn = AnbobunshiKbn AndAlso _
                                                 dr.KoumokuID = AnbobunshiID

                                       ' A denominator item found with Setteichi 0 makes tankaValue
                                       ' give 0 instead of dividing by zero.
                                       If keisanRows.Count > 0 Then
                                           ' A missing denominator row keeps 1, so only a found
                                           ' zero triggers the guard in tankaValue.
                                           AnbobunshiSettei = CType(keisanRows(0)("Setteichi"), Decimal)
                                       End If

                                   End If

                                   ' 計算結果が存在する項目の算出要素に計算式の更新
                                   Dim dataRecord As DataRow = resultData.calcRow

                                   ' This scales a unit price column by the ratio; for example,
                                   ' Tanka 1200 with numerator 15 and denominator 20 gives 900.
                                   ' Without a unit price row, or with a denominator of 0, it
                                   ' returns 0, so each amount below reduces to its adjustment
                                   ' columns.
                                   Dim tankaValue = Function(columnName As String) As Decimal
                                                        If resultData.tankaItem Is Nothing OrElse AnbobunshiSettei = 0 Then
                                                            Return 0
                                                        End If
                                                        ' Each named column must hold a value convertible to
                                                        ' Decimal; the ratio is applied per column, e.g.
                                                        ' Kazei 1000 at ratio 0.75 gives 750.
                                                        Return CType(resultData.tankaItem(columnName), Decimal) * (AnbunbunshiSettei / AnbobunshiSettei)
                                                    End Function

                                   ' No unit price is involved here; e.g. Setteichi 8 and
                                   ' Sashi引Teki 2 give 10, which is added onto SetteiTeki below.
                                   Dim setteichiKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) + _
                                       CType(dataRecord("Sashi引Teki"), Decimal)

                                   ' For example, Setteichi 8 with tankaValue 900, 調整Teki 100 and
                                   ' Sashiiki 0 gives 7300 before rounding.
                                   Dim shikyuuKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("Tanka") + _
                                       CType(dataRecord("調整Teki"), Decimal) + _
                                       CType(dataRecord("Sashiiki"), Decimal)

                                   ' Only the payment amount goes through ShikyuuKingakuHasuuShori
                                   ' with the caller's shikyuHasuShori; the other five amounts
                                   ' stay unrounded.
                                   shikyuuKingaku = Me.ShikyuuKingakuHasuuShori(shikyuuKingaku, shikyuHasuShori)

                                   ' Each of these five sums starts from the column's current
                                   ' value, e.g. Setteichi 8 times a scaled Kazei of 750 adds 6000
                                   ' onto a KazeiTeki of 200, giving 6200; without a unit price
                                   ' row the sum equals the current value.
                                   Dim kazeiKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("Kazei") + _
                                       CType(dataRecord("KazeiTeki"), Decimal)

                                   Dim hoshouKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("Hoshou") + _
                                       CType(dataRecord("HoshouTeki"), Decimal)

                                   Dim jissuKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("Jissu") + _
                                       CType(dataRecord("JissuTeki"), Decimal)

                                   Dim kazeiNaibuKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("KazeiNaibu") + _
                                       CType(dataRecord("KazeiNaibuTeki"), Decimal)

                                   Dim hoshouNaibuKingaku As Decimal = _
                                       CType(dataRecord("Setteichi"), Decimal) * tankaValue("HoshouNaibu") + _
                                       CType(dataRecord("HoshouNaibuTeki"), Decimal)

                                   ' Every result adds onto the columns' current values; the last
                                   ' five amounts already include them. A calc
                                   ' row matched by several results, or processed again by a later
                                   ' call, accumulates each time.
                                   dataRecord("SetteiTeki") = CType(dataRecord("SetteiTeki"), Decimal) + setteichiKingaku
                                   ' ShikyuuTeki receives an already rounded amount, so rounding
                                   ' applies to each result's share and not to the running total.
                                   dataRecord("ShikyuuTeki") = CType(dataRecord("ShikyuuTeki"), Decimal) + shikyuuKingaku
                                   dataRecord("KazeiTeki") = kazeiKingaku
                                   dataRecord("HoshouTeki") = hoshouKingaku
                                   dataRecord("JissuTeki") = jissuKingaku
                                   dataRecord("KazeiNaibuTeki") = kazeiNaibuKingaku
                                   dataRecord("HoshouNaibuTeki") = hoshouNaibuKingaku

                                   ' Attendance values reach the calc row only here. Each
                                   ' attendance work row matching the calc row's key adds its
                                   ' KazeiTaisho, the attendance Setteichi, onto what the union
                                   ' step left, e.g. 0 plus 3.5 gives 3.5. Because the other left
                                   ' joins can repeat a calc row, the same attendance value is
                                   ' added once per such result; results without an attendance
                                   ' match leave KazeiTaisho untouched.
                                   If resultData.kaziItem IsNot Nothing Then
                                       dataRecord("KazeiTaisho") = CType(dataRecord("KazeiTaisho"), Decimal) + CType(resultData.kaziItem("KazeiTaisho"), Decimal)
                                   End If

                                   ' 計算式を適用したのち計算式、単価、適用日のセットで上書きする
                                   resultData.keisanshikiRow("Setteichi_Keishiki") = resultData.keisanshikiRow("Keisanshiki").ToString
                                   ' keisanshikiRow belongs to the caller's keisanShikiData, and
                                   ' these writes remain pending changes on that table. Tanka
                                   ' keeps its previous value when no unit price row matched.
                                   If resultData.tankaItem IsNot Nothing Then
                                       resultData.keisanshikiRow("Tanka") = resultData.tankaItem("Tanka")
                                   End If
                                   ' The formula row is overwritten once per result that reaches
                                   ' it; every write repeats the same values except Tanka, which
                                   ' ends with the last matched unit price row.
                                   resultData.keisanshikiRow("Tanka_Tekiyou_Bi") = tekiyoDate
                                   resultData.keisanshikiRow("Sys_Tanka_Tekiyou_Bi") = strSysTekiyouDate

                               End Sub)

        ' AcceptChanges marks every calcData row Unchanged and drops the saved prior row versions,
        ' so the values written above no longer show up as modifications to GetChanges or a later
        ' adapter update. The other tables touched here, including keisanShikiData, keep their row
        ' states.
        calcData.AcceptChanges()

    End Sub

#End Region

End Class

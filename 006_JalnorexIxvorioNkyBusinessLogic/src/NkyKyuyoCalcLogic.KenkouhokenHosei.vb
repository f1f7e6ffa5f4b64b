' Folds each calcData row's KenkoHosei amount into the Hokenryo of one calcKojoData row, when a
' combined test on several tables passes. Each calcData row is paired with the shahoCalcData rows
' of ShahoKbnKenkoHoken and ShahoKbnKaigoHoken. For each pairing, the test checks past
' per-occasion rows in kakotsukiData, the two Menjo amounts and the existing Hokenryo totals for
' KanriID1 and KanriID2. The change is made in place on calcKojoData rows, and nothing is
' returned.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 健康保険補正（法人）を計算する
    ''' </summary>
    ''' <param name="calcKojoData">給与計算日付データ</param>
    ''' <param name="kakotsukiData">過去分都度データ</param>
    ''' <param name="calcData">給与計算明細データ</param>
    ''' <param name="shahoCalcData">社保計算データ</param>
    ''' <param name="basicInfoData">給与基本情報データ</param>
    Private Sub UpdateKenkouhokenHosei(ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable, ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal shahoCalcData As CNkyKyuyoShahoCalcData.C_NkyKyuyoShahoCalcDataTable, ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, ByVal ryoritsuData As NkyRyoritsuData.M_NkyRyoritsuDataTable)

        ' Used only as the right side of a left join below. A deduction row is excluded from the
        ' first test whenever a row here matches it on Tsuki, Kai and KanriID.
        Dim kenhosuTable As New DataTable("Sub1")
        With kenhosuTable.Columns
            ' Keys on both sides of the join are cast to Integer, so a Decimal KanriID in
            ' calcKojoData can match the Integer KanriID column here.
            .AddRange(New DataColumn() {New DataColumn("Tsuki", GetType(Integer)), _
                                        New DataColumn("Kai", GetType(Integer)), _
                                        New DataColumn("KanriID", GetType(Integer)), _
                                        New DataColumn("Hokenryo", GetType(Decimal))})
        End With

        ' Each calcData row is crossed with every ShahoKbnKenkoHoken row and then every
        ' ShahoKbnKaigoHoken row. DefaultIfEmpty keeps the row, paired with Nothing, when a class
        ' has none. For example, with one health row and two nursing rows, each calcData row is
        ' visited twice, and the body may add KenkoHosei once per visit.
        calcData.AsEnumerable.
                    SelectMany(Function(calcDataRow) shahoCalcData.Where(Function(shahoCalcRow) shahoCalcRow.ShahoKbn IsNot Nothing AndAlso shahoCalcRow.ShahoKbn = ShahoKbnKenkoHoken).DefaultIfEmpty,
                                      Function(calcDataRow, shahoCalcRow) New With {.calcDataRow = calcDataRow, .shahoCalcRow = shahoCalcRow}).
                    SelectMany(Function(data) shahoCalcData.Where(Function(shahoCalcRow) _
                               shahoCalcRow.ShahoKbn IsNot Nothing AndAlso shahoCalcRow.ShahoKbn = ShahoKbnKaigoHoken).DefaultIfEmpty,
                               Function(data, shahoCalcRow2) New With {.calcDataRow = data.calcDataRow, .shahoCalcRow = data.shahoCalcRow, .shahoCalcRow2 = shahoCalcRow2}).ToList.ForEach(
        Sub(dataRow)

            ' Three tests must all hold. (1) Some calcKojo row has a non-null KanriID, a kakotsuki
            ' row with the same KanriID and no kenhosuTable match. Its KanriID must equal
            ' KanriID1, or KanriID2 when HasFurikomiSaki holds and the health row's HasKaigoHoken
            ' is set to False. (2) MenjoGokei differs from MenjoKingaku, or the first Hokenryo for
            ' KanriID1 (0 if none) plus KenkoHosei is at least their difference. (3)
            ' HasFurikomiSaki(KanriID1) is False, MenjoKingaku is nonzero, and both Menjo amounts
            ' are equal as Integers. The KanriID1 Hokenryo total plus KenkoHosei must be 0, and
            ' the KanriID2 total must be 0.
            If (calcKojoData.ToList.SelectMany(Function(calcKojoDataRow) kakotsukiData.Where(Function(row) row.KanriID.Equals(CType(calcKojoDataRow.KanriID, Decimal?))),
                                               Function(calcKojoDataRow, kakotsukiRow) New With {.kakotsukiRow = kakotsukiRow, .calcKojoDataRow = calcKojoDataRow}).
                GroupJoin(kenhosuTable.AsEnumerable, Function(row) New With {Key .Key1 = CType(row.calcKojoDataRow.Tsuki, Integer), _
                                                                             Key .Key2 = CType(row.calcKojoDataRow.Kai, Integer), _
                                                                             Key .Key3 = CType(row.calcKojoDataRow.KanriID, Integer)},
                               Function(row) New With {Key .Key1 = CType(row.Item("Tsuki"), Integer), _
                                                       Key .Key2 = CType(row.Item("Kai"), Integer), _
                                                       Key .Key3 = CType(row.Item("KanriID"), Integer)},
                               Function(calcKojoDataRow, kenhosuRows) New With {.kakotsukiRow = calcKojoDataRow.kakotsukiRow, _
                                                                                .calcKojoDataRow = calcKojoDataRow.calcKojoDataRow, _
                                                                                .kenhosuRows = kenhosuRows}).
                SelectMany(Function(row) row.kenhosuRows.DefaultIfEmpty,
                           Function(row, kenhosuRow) New With {.kakotsukiRow = row.kakotsukiRow, _
                                                               .calcKojoDataRow = row.calcKojoDataRow, _
                                                               .kenhosuRow = kenhosuRow}).
                Where(Function(row) Not row.calcKojoDataRow.IsNull("KanriID") AndAlso row.kenhosuRow Is Nothing AndAlso (CDec(row.calcKojoDataRow.KanriID).Equals(CType(dataRow.calcDataRow.Item("KanriID1"), Decimal)) OrElse
                                                  (
                                                  HasFurikomiSaki(CType(dataRow.calcDataRow.KanriID1, Integer)) AndAlso _
                                                  dataRow.shahoCalcRow IsNot Nothing AndAlso dataRow.shahoCalcRow.IsHasKaigoHokenNull = False AndAlso dataRow.shahoCalcRow.HasKaigoHoken = False AndAlso _
                                                  CDec(row.calcKojoDataRow.KanriID).Equals(CType(dataRow.calcDataRow.Item("KanriID2"), Decimal))
                                                  ))).Count > 0 AndAlso _
               (CDec(dataRow.calcDataRow.Item("MenjoGokeiKenkoHoken")).Equals(CDec(dataRow.calcDataRow.Item("MenjoKingakuSyotokuzoKenkoHoken"))) = False OrElse _
               (CDec(calcKojoData.Where(Function(row) CDec(dataRow.calcDataRow.Item("KanriID1")).Equals(CDec(row.Item("KanriID")))).Select(Function(row) CDec(row.Item("Hokenryo"))).DefaultIfEmpty(0).First) + _
                CDec(dataRow.calcDataRow.Item("KenkoHosei"))) >= (CDec(dataRow.calcDataRow.Item("MenjoGokeiKenkoHoken")) - _
                CDec(dataRow.calcDataRow.Item("MenjoKingakuSyotokuzoKenkoHoken")))) AndAlso _
               (HasFurikomiSaki(CType(dataRow.calcDataRow.Item("KanriID1"), Integer)) = False AndAlso _
                (CInt(dataRow.calcDataRow.Item("MenjoKingakuSyotokuzoKenkoHoken")) <> 0 AndAlso _
                (CType(dataRow.calcDataRow.Item("MenjoGokeiKenkoHoken"), Integer) - _
                CType(dataRow.calcDataRow.Item("MenjoKingakuSyotokuzoKenkoHoken"), Integer)) = 0 AndAlso _
                CDec(calcKojoData.Where(Function(row) CDec(row.Item("KanriID")).Equals(CDec(dataRow.calcDataRow.KanriID1))).Select(Function(row) CDec(row.Item("Hokenryo"))).DefaultIfEmpty(0).Sum + CDec(dataRow.calcDataRow.KenkoHosei)) = 0 AndAlso _
                CDec(calcKojoData.Where(Function(row) CDec(row.Item("KanriID")).Equals(CDec(dataRow.calcDataRow.KanriID2))).Select(Function(row) CDec(row.Item("Hokenryo"))).DefaultIfEmpty(0).Sum) = 0))) = True Then


            ' Test (3) needs HasFurikomiSaki(KanriID1) to be False, so the KanriID2 branch of test
            ' (1) cannot hold. A passing row therefore always has a calcKojo row for KanriID1, and
            ' First finds it. Only that first row is changed.
            Dim kenhosu = calcKojoData.Where(Function(row) CDec(dataRow.calcDataRow.Item("KanriID1")).
                                             Equals(CDec(row.Item("KanriID")))).First
            ' For example, Hokenryo 500 and KenkoHosei -500 give a total of 0, which passes test
            ' (3). Test (2) then reads 500 + -500 >= 0, which is true, and Hokenryo becomes 0.
            kenhosu.Hokenryo += CDec(dataRow.calcDataRow.KenkoHosei)

        End If
        End Sub)
    End Sub

End Class

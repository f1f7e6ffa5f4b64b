' Computes a monthly national tax amount from year-end adjustment figures and writes it into
' withholding ledger deduction rows and employee deduction rows. A first LINQ chain walks from the
' calculation rows through the month's judgment rows, ledger-type detail rows, additional-payment
' and bonus detail rows, down to income-status rows. It collects one amount per month, count and
' row index in a scratch DataTable. A second chain matches deduction rows to that table and to
' non-deleted employee deduction rows, then finds ledger deduction rows with the same keys and
' update date and writes the amount onto both. The scratch table is the only state passed between
' the two stages, so the first stage must finish before the second runs.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "国税(月次)の更新"
    ''' <summary>
    ''' Changes rows of gensenOtsuranKojoData and shainKojoData in place. calcKojoData,
    ''' kakotsukiData and zeiCalcData only decide which rows are touched, and only zeiCalcData and
    ''' kakotsukiData rows with KanriNoEda 0 take part.
    ''' </summary>
    Private Sub UpdateShotokuZeiOtsu(ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                     , ByVal tekiyoDate As String _
                                     , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
                                     , ByVal zeiCalcData As CNkyKyuyoZeiCalcData.C_NkyKyuyoZeiCalcDataTable _
                                     , ByVal gensenOtsuranData As NkyKyuyoGensenOtsuranData.M_NkyKyuyoGensenOtsuranDataTable _
                                     , ByVal gensenOtsuranBetsuData As NkyKyuyoGensenOtsuranBetsuData.M_NkyKyuyoGensenOtsuranBetsuDataTable _
                                     , ByVal gensenOtsuranKojoData As NkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojoDataTable _
                                     , ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                     , ByVal shainKojoData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoDataTable)

        '今回の更新額の算出
        Dim UpdateDataTable As New DataTable
        ' Each amount is keyed by month, count and KanriID, where KanriID is the income-status
        ' row's KanriNoRowIdx. The second stage joins on these three columns.
        UpdateDataTable.Columns.Add("Tsuki", GetType(Integer)) '月
        UpdateDataTable.Columns.Add("Kai", GetType(Integer))   '回数
        UpdateDataTable.Columns.Add("KanriID", GetType(Integer))    '一意のID
        UpdateDataTable.Columns.Add("Zeigaku", GetType(Decimal))    '今回の更新額

        ' Each From is a nested loop, so one calculation row can yield several amounts. A row
        ' contributes nothing if no child judgment row matches the month from tekiyoDate, if no
        ' ledger-type detail row exists, or if any helper returns an empty result.
        Call (From tablerow In calcData
         Join zeiCalcTableRow In zeiCalcData.Where(Function(Rw) Rw.KanriNoEda = 0) _
             On tablerow.KanriNo Equals zeiCalcTableRow.KanriNo _
             And tablerow.KanriNoEda Equals zeiCalcTableRow.KanriNoEda _
             And tablerow.ShainNo Equals zeiCalcTableRow.ShainNo
         From kakotsuki In zeiCalcTableRow.GetC_NkyKyuyoCalcHanteiRows _
                                      .Where(Function(Rw) Rw.Tsuki = DateTimeUtility.GetTsukiFromTekiyoDate(tekiyoDate))
         From zuchouDeniRow In GetDataTable(tablerow).AsEnumerable.Where(Function(Rw) CInt(Rw("ZuchouKyuyoKbn")) = Context.ZuchouKyuyoKbnZuchou)
         From tuikyuuDeniRow In GetTuikyuuKaiDeniData(zuchouDeniRow.Field(Of Integer)("Tsuki") _
                                                     , zuchouDeniRow.Field(Of Integer)("Kai"))
         From shoyouRow In GetShoyoDeniData(tuikyuuDeniRow)
         From shotokuRow In GetNkyKyuyoMeisaiShunyuuJoukyouRow(shoyouRow.Field(Of Integer)("KanriNo") _
                                                          , shoyouRow.Field(Of Integer)("KanriNoEda") _
                                                          , shoyouRow.Field(Of Integer)("GetsuNo"))
        ).ToList().ForEach(
        Sub(tusgr)

            Dim updateRow As DataRow = UpdateDataTable.NewRow
            ' The subtraction applies to the whole If result. With KouzaShiharaiKbn Off, the
            ' Original row versions are used, so the row must have them: an original 10,000 + 210
            ' minus a current 9,000 gives 1,210. Otherwise the current 9,000 + 210 − 9,000 leaves
            ' only the current reconstruction tax, 210.
            With updateRow
                .Item("Tsuki") = tusgr.kakotsuki.Tsuki '月
                .Item("Kai") = tusgr.shotokuRow("Kai") '回数
                .Item("KanriID") = tusgr.shotokuRow("KanriNoRowIdx") '一意のID

                '所得税額　（「執行額」 ？ 「年調控除後所得税額 ＋ 年調復興特別所得税額」　：　「年調控除後所得税額」） ＋ 「年調 復興特別所得税額」
                .Item("Zeigaku") = If(CInt(tusgr.shotokuRow("KouzaShiharaiKbn")) = Context.KouzaShiharaiKbnOff _
                                                           , CDec(tusgr.shotokuRow("NenchouGokeiNenchoukojogogakuNenchoukojogogaku", DataRowVersion.Original)) _
                                                           + CDec(tusgr.shotokuRow("NenchouGokeiNenchoufukkoutokubetsushotokuzeiNenchoufukkoutokubetsushotoku", DataRowVersion.Original)) _
                                           , CDec(tusgr.shotokuRow("NenchouGokeiNenchoukojogogakuNenchoukojogogaku")) _
                                           + CDec(tusgr.shotokuRow("NenchouGokeiNenchoufukkoutokubetsushotokuzeiNenchoufukkoutokubetsushotoku"))) _
                                    - CDec(tusgr.shotokuRow("NenchouGokeiNenchoukojogogakuNenchoukojogogaku"))
            End With
            ' Duplicate month, count and KanriID combinations are all added, and the second stage
            ' pairs each of them with every matching deduction row.
            UpdateDataTable.Rows.Add(updateRow)
        End Sub)

        ' Both Group Join clauses are followed by a From over the group, so they act as inner
        ' joins. A deduction row is dropped if it has no scratch entry, or if it has no
        ' non-deleted employee deduction row matching by employee, office and KanriID as the
        ' deduction item code. Entries whose Zeigaku is null are skipped.
        Call (From kojoRow In calcKojoData
         Join kakotsuki In kakotsukiData.Where(Function(Rw) Rw.KanriNoEda = 0) _
             On kojoRow.Field(Of Integer)("KanriNo") Equals kakotsuki.KanriNo _
             And kojoRow.Field(Of Integer)("KanriNoEda") Equals kakotsuki.KanriNoEda _
             And kojoRow.Field(Of Integer)("Tsuki") Equals kakotsuki.Tsuki
         Join zeiCalcTableRow In zeiCalcData.Where(Function(Rw) Rw.KanriNoEda = 0) _
             On kakotsuki.KanriNo Equals zeiCalcTableRow.KanriNo _
             And kakotsuki.KanriNoEda Equals zeiCalcTableRow.KanriNoEda _
             And kakotsuki.Tsuki Equals zeiCalcTableRow.Tsuki
         Group Join updateItem In UpdateDataTable _
             On CInt(kakotsuki.Tsuki) Equals updateItem.Field(Of Integer)("Tsuki") _
             And kojoRow.Field(Of Integer)("Kai") Equals updateItem.Field(Of Integer)("Kai") _
             And kojoRow.Field(Of Integer)("KanriNoRowIdx") Equals updateItem.Field(Of Integer)("KanriID") _
             Into gpUpdateData = Group
         From UpdateDataRow In gpUpdateData
         Group Join shainKojoItem In shainKojoData.AsEnumerable.Where(Function(Rw) Rw.RowState <> DataRowState.Deleted) _
             On kojoRow.Field(Of Integer)("ShainNo") Equals shainKojoItem.Field(Of Integer)("ShainNo") _
             And UpdateDataRow.Field(Of Integer)("KanriID") Equals shainKojoItem.Field(Of Integer)("KoujoKoumokuCode") _
             And kojoRow.Field(Of Integer)("JigyoushoCode") Equals shainKojoItem.Field(Of Integer)("JigyoushoCode") _
             Into gpShainKojoData = Group
         From shainKojoRow In gpShainKojoData
         Where Not UpdateDataRow.IsNull("Zeigaku")
        ).ToList().ForEach(
          Sub(kgsddo)

              ' The employee deduction row arrives through AsEnumerable as a plain DataRow and is
              ' cast back to its typed row so its typed properties can be set.
              Dim shainkojorow As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow = DirectCast(kgsddo.shainKojoRow, NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow)

              ' Ledger deduction rows are reached through the month's ledger header and its
              ' per-office rows, which share the header's keys and update date. The deduction rows
              ' must be for the KanriID item and this employee, and their update date must equal
              ' both the per-office row's and the employee row's.
              Dim gensenOtsuranKojoRows As List(Of NkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojoRow) =
                  (From gensenOtsuranRow In gensenOtsuranData.Where(Function(Rw) CInt(Rw.Tsuki) = kgsddo.UpdateDataRow.Field(Of Integer)("Tsuki"))
                   From gensenOtsuranBetsuRow In gensenOtsuranBetsuData.Where(Function(Rw) Rw.KanriNo = gensenOtsuranRow.KanriNo _
                       AndAlso Rw.KanriNoEda = gensenOtsuranRow.KanriNoEda _
                       AndAlso Rw.JigyoushoCode = kgsddo.kojoRow.Field(Of Integer)("JigyoushoCode") _
                       AndAlso Rw.KoushinDate = gensenOtsuranRow.KoushinDate)
                   From otsuranKojoRow In gensenOtsuranKojoData.Where(Function(Rw) Rw.KanriNo = gensenOtsuranBetsuRow.KanriNo _
                       AndAlso Rw.KanriNoEda = gensenOtsuranBetsuRow.KanriNoEda _
                       AndAlso Rw.JigyoushoCode = gensenOtsuranBetsuRow.JigyoushoCode _
                       AndAlso Rw.KoujoKoumokuCode = CInt(kgsddo.UpdateDataRow("KanriID")) _
                       AndAlso Rw.KoushinDate = gensenOtsuranBetsuRow.KoushinDate _
                       AndAlso Rw.ShainNo = shainkojorow.ShainNo _
                       AndAlso Rw.KoushinDate = shainkojorow.KoushinDate)
                   Select otsuranKojoRow).ToList()

              ' An empty list leaves both rows untouched. With several matches, the employee row
              ' is written once per match.
              For Each gensenOtsuranKojoRow As NkyKyuyoGensenOtsuranKojoData.M_NkyKyuyoGensenOtsuranKojoRow In gensenOtsuranKojoRows

                  With gensenOtsuranKojoRow
                      .Zeigaku = CDec(kgsddo.UpdateDataRow("Zeigaku"))

                      ' The state check runs after the assignment, so Kbn becomes C_KbnHuyou
                      ' whenever the row is no longer Unchanged, whether from this write or from
                      ' earlier edits.
                      If .RowState <> DataRowState.Unchanged Then
                          .Kbn = C_KbnHuyou
                      End If

                  End With

                  With shainkojorow
                      .Itaku1Zeigaku = CDec(kgsddo.UpdateDataRow("Zeigaku"))

                      ' The employee row's Kbn follows the ledger row's state, not its own.
                      If gensenOtsuranKojoRow.RowState <> DataRowState.Unchanged Then
                          .Kbn = C_KbnHuyou
                      End If

                      '★★2012.08.31 和暦変換チェック対応
                      If (gensenOtsuranKojoRow.GengouKbn <> Nothing) AndAlso (gensenOtsuranKojoRow.GengouKbn < 3) AndAlso
                         (shainkojorow.KoushinDateY > 62) Then
                          ' Applied only when GengouKbn is set and below 3 and the year exceeds
                          ' 62: a year of 64 becomes 1. It sits inside the loop, so it runs once
                          ' for each matching ledger row.
                          shainkojorow.KoushinDateY -= 63
                      End If
                      '★★2012.08.31

                      Connection.SetModifyProperty(shainkojorow)
                  End With

              Next

          End Sub)

    End Sub
#End Region

End Class

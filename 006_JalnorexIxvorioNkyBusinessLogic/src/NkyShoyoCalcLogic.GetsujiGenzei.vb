' Computes two sets of figures on the bonus calculation rows. The first step sets each bonus row's
' annual tax from its past-month row with account code "10" and adds the tax of that employee's
' flagged densan rows, then accepts the table's changes. The second step walks the past-month rows
' and skips employees whose SpecialKojoTaishoKbn is set. For every other bonus row, it works once
' through the cumulative pre-reduction amount, the remaining special deduction, the reduction
' taken now and what is left. It then writes the reduced tax back into the deduction row with
' account code "01" and tax class "7".
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoZeiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoDensankiTokureiCalcData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyubiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainShoyoShikyubiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcKojoData
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports C = Jalnorex.Ixvorio.Common

''' <summary>賞与計算ロジッククラス</summary>
''' <history>
''' </history>
Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "年調未済所得者の所得税計算"

    ''' <summary>所得金額・収入金額情報と税額計算情報を更新する
    ''' </summary>
    ''' <param name="shoyoCalcData">賞与計算メインテーブル</param>
    ''' <param name="kakotsukiData">過去月データ</param>
    ''' <param name="zeiCalcData">税額計算データ</param>
    ''' <param name="densankiTokureiCalcData">電算機特例計算データ</param>
    ''' <history>
    ''' </history>
    Private Sub UpdateShotokuSanshutsuKbn(ByVal shoyoCalcData As T_NkyShoyoCalcDataTable, _
                                  ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, _
                                  ByVal zeiCalcData As C_NkyShoyoZeiCalcDataTable, _
                                  ByVal densankiTokureiCalcData As C_NkyShoyoDensankiTokureiCalcDataTable)

        '所得税額計算

        '賞与年税額算出
        '電算機特例の所得税額

        Dim combinedData = (
            From shoyo In shoyoCalcData _
            Join hantei In kakotsukiData.Where(Function(h) h.KanjoKamokuCode = "10" _
                                                         AndAlso h.RowState <> DataRowState.Deleted) _
            On shoyo.ShainNo Equals hantei.ShainNo _
            And shoyo.ShoyoShikyuYMD Equals hantei.ShoyoShikyuYMD _
            And shoyo.ShoyoKeisanKbn Equals hantei.ShoyoKeisanKbn _
            Join zei In zeiCalcData.Where(Function(z) z.RowState <> DataRowState.Deleted) _
            On shoyo.ShainNo Equals zei.ShainNo _
            Group Join densan In densankiTokureiCalcData _
            On shoyo.ShainNo Equals densan.ShainNo _
            Into Densankies = Group _
            Select shoyo, hantei, zei, Densankies)

        ' ToList materializes the joined matches first, so the lambda assigns ShoyoNenzei over a
        ' fixed list rather than while the query is still enumerating the tables.
        combinedData.ToList.ForEach(
            Sub(collection)
                ' Reset, not added to, because the join yields this bonus row once per zei row;
                ' each pass rebuilds the same total rather than accumulating. Employees with no
                ' target densan row take only the hantei tax; bonus rows without a hantei "10"
                ' row or a zei row are left untouched.
                collection.shoyo.ShoyoNenzei = collection.hantei.Sanshutsu.ShotokuZeigaku

                ' Deleted densan rows are filtered here and not in the Group Join, so a deleted
                ' row still joins but contributes nothing.
                For Each densanki In collection.Densankies _
                    .Where(Function(d) d.RowState <> DataRowState.Deleted _
                                       AndAlso d.DensankiTokureiTaishoKbn = 1)

                    ' Adds every non-deleted densan row of the employee that is flagged
                    ' as a target.
                    collection.shoyo.ShoyoNenzei += densanki.SanShotokuZeigaku
                Next
            End Sub)

        ' AcceptChanges makes the new ShoyoNenzei values the rows' original values and marks every
        ' row Unchanged. Any row marked Deleted is removed from the table at this point.
        shoyoCalcData.AcceptChanges()


    End Sub

#End Region


#Region "月次減税額"

    ''' <summary>月次減税額を計算する
    ''' </summary>
    ''' <param name="kakotsukiData">賞与計算判定過去月データ</param>
    ''' <param name="shainInfoData">社員情報データ</param>
    ''' <param name="shoyoMeisaiData">賞与支給計算明細データテーブル</param>
    ''' <param name="kyuyoShikyubiData">給与支給日マスタデータ</param>
    ''' <param name="shoyoShikyubiData">賞与支給日マスタデータ</param>
    ''' <history></history>
    Private Sub UpdateGetsujiGenzei(ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable, _
                     ByVal shainInfoData As M_NkyShainInfoDataTable, _
                     ByVal shoyoMeisaiData As T_NkyShoyoCalcDataTable, _
                     ByVal kyuyoShikyubiData As M_NkyShainKyuyoShikyubiDataTable, _
                     ByVal shoyoShikyubiData As M_NkyShainShoyoShikyubiDataTable, _
                     ByVal shoyoKojoData As T_NkyShoyoCalcKojoDataTable)

        ' These are working totals for one bonus row; they are declared outside the loop and reset
        ' each time a new bonus row is handled.
        Dim GetsujiGenzeimaeRuikeiSum As Decimal
        Dim GetsujiGenzeimaeKojoZanSum As Decimal
        Dim GetsujiGenzeiGakuSum As Decimal
        Dim GetsujiGenzeiZanSum As Decimal
        ' Tracks bonus rows already computed. The first past-month row that leads to a bonus row
        ' decides the ShainKubun used for its salary-date sum.
        Dim handledMeisaiRows As New System.Collections.Generic.HashSet(Of T_NkyShoyoCalcRow)

        ' Unlike the join above, past-month rows of every account code are visited here, and
        ' deleted rows are not filtered out.
        For Each hRow As C_NkyShoyoCalcHanteiRow In kakotsukiData

            Dim shainRow As M_NkyShainInfoRow = shainInfoData.Where(Function(s) s.ShainNo = hRow.ShainNo).FirstOrDefault

            ' Employees with SpecialKojoTaishoKbn set get no monthly-reduction figures; only the
            ' others fall into the Else branch.
            If shainRow.SpecialKojoTaishoKbn Then

            Else
                ' This is the bonus row matched on employee, pay date and calculation class; its
                ' monthly-reduction fields are what this branch fills.
                Dim sMeisaiRow As T_NkyShoyoCalcRow = shoyoMeisaiData.Where(Function(s) s.ShainNo = hRow.ShainNo _
                                                                    AndAlso s.ShoyoShikyuYMD = hRow.ShoyoShikyuYMD _
                                                                    AndAlso s.ShoyoKeisanKbn = hRow.ShoyoKeisanKbn).FirstOrDefault

                ' HashSet.Add returns False for a row already present, so further past-month rows
                ' sharing the same three keys are skipped instead of recomputed.
                If Not handledMeisaiRows.Add(sMeisaiRow) Then Continue For

                ' Resetting here keeps one bonus row's totals from carrying into the next.
                GetsujiGenzeimaeRuikeiSum = 0
                GetsujiGenzeimaeKojoZanSum = 0
                GetsujiGenzeiGakuSum = 0
                GetsujiGenzeiZanSum = 0

                ' Salary-date rows are matched by ShainKubun and employee, while bonus-date rows below
                ' are matched by employee and pay date; both feed the same cumulative sum.
                kyuyoShikyubiData.Where(Function(k) k.ShainKubun = hRow.ShainKubun _
                                                AndAlso k.ShainNo = hRow.ShainNo).ToList.ForEach(
                    Sub(k)
                        GetsujiGenzeimaeRuikeiSum += k.GetsujiGenzeimaeRuikei
                    End Sub)

                '現在の月
                shoyoShikyubiData.Where(Function(s) s.ShainNo = hRow.ShainNo _
                                                AndAlso s.ShoyoShikyuYMD = hRow.ShoyoShikyuYMD).ToList.ForEach(
                    Sub(s)
                        ' Example: salary-date rows holding 10,000 and 5,000 plus a bonus-date row
                        ' holding 3,000 give a cumulative 18,000.
                        GetsujiGenzeimaeRuikeiSum += s.GetsujiGenzeimaeRuikei
                    End Sub)

                '賞与明細に表示する月次減税額
                sMeisaiRow.GetsujiGenzeimaeRuikei = GetsujiGenzeimaeRuikeiSum

                '残金の計算
                GetsujiGenzeimaeKojoZanSum = shainRow.SpecialKojoGaku - GetsujiGenzeimaeRuikeiSum

                ' Clamps at zero. A special deduction of 40,000 with 18,000 used leaves 22,000,
                ' while 50,000 used would give -10,000 and is stored as 0.
                If GetsujiGenzeimaeKojoZanSum < 0 Then
                    GetsujiGenzeimaeKojoZanSum = 0
                End If

                sMeisaiRow.GetsujiGenzeimaeKojoZan = GetsujiGenzeimaeKojoZanSum

                '今回の計算にて発生する月次減税額
                Dim shoyoShotokuzeiJugen As Decimal

                ' Reads the deduction row with account code "01" and tax class "7" through the
                ' untyped DataTable by column name. Its KoumokuSetteichi holds the tax before
                ' reduction and is overwritten at the end of this branch.
                Dim shoyoKojoRow As DataRow = CType(shoyoKojoData, DataTable).AsEnumerable.Where(Function(so) so("ShainNo").Equals(sMeisaiRow.ShainNo) _
                                                              AndAlso so("ShoyoShikyuYMD").Equals(sMeisaiRow.ShoyoShikyuYMD) _
                                                              AndAlso so("ShoyoKeisanKbn").Equals(sMeisaiRow.ShoyoKeisanKbn) _
                                                              AndAlso so("KanjoKamokuCode").Equals("01") _
                                                              AndAlso so("KazeiKubun").Equals("7")).FirstOrDefault

                '所得税逓減後
                sMeisaiRow.GetsujiGenzeimaeShotokuzei = NullReplace.NDec(shoyoKojoRow("KoumokuSetteichi"))

                ' A set KoumokuSetteichiKbn, or a Shikyubi outside the fixed window, means no
                ' reduction is taken for this bonus.
                If NullReplace.NBool(shoyoKojoRow("KoumokuSetteichiKbn")) _
                OrElse sMeisaiRow.Shikyubi < #6/1/2024# _
                OrElse #12/31/2024# < sMeisaiRow.Shikyubi Then
                    '支払日が2024年6月1日より前の場合は、「月次減税対象外」になる
                    '「2024年12月31日より後」は対象外
                    shoyoShotokuzeiJugen = 0
                Else
                    '課税対象金額と特別控除額を比較して少ない金額を返す
                    shoyoShotokuzeiJugen = Math.Min(NullReplace.NDec(shoyoKojoRow("KoumokuSetteichi")), GetsujiGenzeimaeKojoZanSum)
                End If

                ' Example: a tax of 30,000 against 22,000 remaining gives a reduction of 22,000,
                ' while a tax of 15,000 gives 15,000.
                sMeisaiRow.GetsujiGenzeiGaku = shoyoShotokuzeiJugen

                ' Continuing the example, 22,000 - 22,000 leaves 0 and 22,000 - 15,000 leaves
                ' 7,000.
                GetsujiGenzeiZanSum = GetsujiGenzeimaeKojoZanSum - shoyoShotokuzeiJugen
                If GetsujiGenzeiZanSum < 0 Then GetsujiGenzeiZanSum = 0

                ' After this, the deduction row's KoumokuSetteichi becomes the pre-reduction tax
                ' minus the reduction. So 30,000 - 22,000 stores 8,000, and with no reduction the
                ' tax is written back unchanged.
                sMeisaiRow.GetsujiGenzeiZan = GetsujiGenzeiZanSum

                'Ｄに月次減税額を表示する場合の処理
                shoyoKojoRow("KoumokuSetteichi") = sMeisaiRow.GetsujiGenzeimaeShotokuzei - shoyoShotokuzeiJugen

            End If

        Next
    End Sub

#End Region

End Class

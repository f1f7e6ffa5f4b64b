' Recomputes each targeted employee's current-month paid-leave balance in the attendance rows of
' kyuyoCalcKintaiData, both the per-record value and the monthly total, and caps it at the grant
' limit read from the first row of basicInfoData. A single LINQ query joins each attendance row to
' its past-month row, its pay-calculation row, its payday row and the employee-info rows in effect
' by tekiyoDate. It keeps only rows whose calculation date matches the past-month row, whose
' status is not ChushiKanryo and whose target flag is set. Each match is then written in place
' with either the carry-forward or the limit formula, and the table's changes are accepted at the
' end.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data.CNkyKyuyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyBasicInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyKyuyoMeisaiKintaiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainKyuyoShikyubiData

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "計算対象月までの月集計項目の更新(5.有給休暇月残・前月残)(1.7.7.45)"

    ''' <summary>
    ''' 対象社員毎にマスタから取得した上限日数を超えていない場合、
    ''' 前月有給休暇残日数を当月有給休暇残日数に繰り越し、当月付与有給休暇日数と有給休暇控除日数を加算
    ''' そうでない場合は上限日数から有給休暇控除日数を差し引いて当月の有給休暇残日数に設定
    ''' </summary>
    ''' <param name="kyuyoCalcKintaiData">給与計算用各月DTO</param>
    ''' <param name="tekiyoDate">計算対象月度の給与計算基準日(yyyyMM)</param>
    ''' <param name="kakotsukiData">過月データDTO</param>
    ''' <remarks>上限日数を超えている場合実績系月集計項目も変更するので注意</remarks>
    Private Sub UpdateKomokuSetteiZengetsuYukyuZanByGokeiGendoNissu( _
                ByVal kyuyoCalcKintaiData As T_NkyKyuyoMeisaiKintaiDataTable, _
                ByVal tekiyoDate As String, _
                ByVal kakotsukiData As C_NkyKyuyoCalcHanteiDataTable, _
                ByVal kyuyoCalcData As T_NkyKyuyoMeisaiDataTable, _
                ByVal shainKyuyoShikyubiData As M_NkyShainKyuyoShikyubiDataTable, _
                ByVal shainInfoData As M_NkyShainInfoDataTable, _
                ByVal basicInfoData As M_NkyBasicInfoDataTable)

        '基本情報マスタの有給休暇付与上限日数
        Dim gendoNissu = basicInfoData(0).YuukyuFuyoGendoNissuKei

        ' Past-month rows without a calculation date are dropped before joining, and employee-info
        ' rows are kept only when their TekiyoDate sorts at or before tekiyoDate. With both as
        ' yyyyMM strings, 202403 passes for a tekiyoDate of 202404 while 202405 does not. Employee
        ' info only filters and none of its fields are used, so several qualifying rows for one
        ' employee just recompute the same values. ToList materializes every match before ForEach
        ' writes into the rows being queried. basicInfoData must hold at least one row for the
        ' limit lookup above.
        Call ( _
            From rKyuyoCalcKintai In kyuyoCalcKintaiData.AsEnumerable() _
            Let kanriNo = rKyuyoCalcKintai.Field(Of Integer)(CommonConst.CommonKanriNo) _
            Let shainNo = rKyuyoCalcKintai.Field(Of Integer)("ShainNo") _
            Let keisankubun = rKyuyoCalcKintai.Field(Of Integer)("Keisankubun") _
            Let kyuyosanteiDate = rKyuyoCalcKintai.Field(Of String)("KyuyosanteiDate") _
            Let haigoHantei = rKyuyoCalcKintai.Field(Of String)("HaigoHantei") _
            Let isTaisho = rKyuyoCalcKintai.Field(Of Boolean)("KeisanTaishoFlg") _
            Join rKakotsuki In kakotsukiData.AsEnumerable().Where(Function(k) Not k.IsKyuyosanteiDateNull()) _
            On kanriNo Equals rKakotsuki.KanriNo _
            And shainNo Equals rKakotsuki.ShainNo _
            And keisankubun Equals rKakotsuki.Keisankubun _
            Join rKyuyoCalc In kyuyoCalcData.AsEnumerable() _
            On kanriNo Equals rKyuyoCalc.KanriNo _
            Join rShikyubi In shainKyuyoShikyubiData.AsEnumerable() _
            On shainNo Equals rShikyubi.ShainNo _
            And keisankubun Equals rShikyubi.Keisankubun _
            And rKakotsuki.KyuyoShikyubiNo Equals rShikyubi.KyuyoShikyubiNo _
            Join rShain In shainInfoData.AsEnumerable().Where(Function(s) StrComp(s.TekiyoDate, tekiyoDate) <= 0) _
            On shainNo Equals rShain.ShainNo _
            And keisankubun Equals rShain.Keisankubun _
            Where StrComp(kyuyosanteiDate, rKakotsuki.KyuyosanteiDate) = 0 _
            And StrComp(haigoHantei, NkyConst.HaigoHantei.ChushiKanryo) <> 0 _
            And isTaisho _
            ).ToList().ForEach( _
                Sub(r)
                    ' The limit test adds only the prior-month total balance and this month's
                    ' grant; days used are not subtracted. With a limit of 40, a prior total
                    ' of 35 and 10 granted days, 45 exceeds 40, so the balance becomes 40
                    ' less the days used. With a prior total of 30, 30 + 10 = 40 is within the
                    ' limit, so used days are then deducted.
                    If r.rKyuyoCalcKintai.Field(Of Decimal)("GokeiZengetsuYukyuZanNissu") + r.rKyuyoCalc.KyuyoFuyoNissu <= gendoNissu Then
                        ' 当月有給休暇残日数 ＝ 前月有給休暇残日数 + 当月付与有給休暇日数 - 有給休暇控除日数
                        '     上限項目では前月有給休暇残日数を加算することにより
                        '     当月の付与休暇分を繰り越す
                        r.rKyuyoCalcKintai("YukyuKyuyoZanNissu") = r.rKyuyoCalcKintai.Field(Of Decimal)("ZenYukyuKyuyoZanNissu") + r.rKyuyoCalc.KyuyoFuyoNissu - r.rKyuyoCalcKintai.Field(Of Decimal)("YukyuKyuyoKojoNissu")

                        '月集計 物理参照
                        ' 合計前月有給休暇残日数 + 合計有給休暇付与日数 - 合計有給休暇控除日数
                        r.rKyuyoCalcKintai("GokeiYukyuKyuyoZanNissu") = r.rKyuyoCalcKintai.Field(Of Decimal)("GokeiZengetsuYukyuZanNissu") + r.rKyuyoCalc.KyuyoFuyoNissu - r.rKyuyoCalcKintai.Field(Of Decimal)("GokeiYukyuKyuyoKojoNissu")

                    Else
                        ' 上限を超えている場合
                        ' 有給休暇残日数を上限から控除日数を差し引いた値に設定
                        r.rKyuyoCalcKintai("YukyuKyuyoZanNissu") = gendoNissu - r.rKyuyoCalcKintai.Field(Of Decimal)("YukyuKyuyoKojoNissu")

                        ' The monthly total is also based on the limit, less its
                        ' deducted days.
                        r.rKyuyoCalcKintai("GokeiYukyuKyuyoZanNissu") = gendoNissu - r.rKyuyoCalcKintai.Field(Of Decimal)("GokeiYukyuKyuyoKojoNissu")

                    End If
                End Sub)

        ' Accepting changes marks every row of the table as Unchanged, including these new
        ' balances, so a later adapter update driven by RowState would not send them. Whatever
        ' reads this table afterwards sees the recalculated values as its baseline.
        kyuyoCalcKintaiData.AcceptChanges()
    End Sub

#End Region
End Class

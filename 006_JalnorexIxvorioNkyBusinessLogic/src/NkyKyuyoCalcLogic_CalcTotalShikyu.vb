' Computes commuting allowance amounts and payroll totals for one pay-calculation row.
' CalcTsukinIkkatsuShikyu builds a lump commuting amount from employee rates, attendance values,
' commuter-pass rows and the parking fee, and stores it in the row's TsukinIkkatsuShikyu column.
' CalcTotalShikyuShukei adds that stored column to the summed payment-item amounts, so its total
' reflects whatever the first method last wrote. CalcTsukinhiKazeiTaisho separately splits one
' payment item's set value into taxable and non-taxable parts using a commute-class limit. Dates
' are compared as fixed-width yyyyMMdd strings, which sort in date order.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Linq

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

        ''' <summary>
        ''' 通勤一括支給の計算
        ''' </summary>
        Private Sub CalcTsukinIkkatsuShikyu(ByVal kyuyoCalc As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow,
                                            ByVal tani As String,
                                            ByVal hasuKbn As String,
                                            ByVal kintaiTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable,
                                            ByVal shikyuTable As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable,
                                            ByVal shainInfoTable As NkyShainInfoData.M_NkyShainInfoDataTable,
                                            ByVal tsukinTeikiTable As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable,
                                            ByVal kijunYmd As String,
                                            ByVal teikiShikyuTable As DataTable,
                                            ByVal tsukinKbnTable As NkyTsukinKbnData.M_NkyTsukinKbnDataTable)
            ' isUpdate decides whether the row is written at all. It stays False only when the
            ' commuting item exists with KoumokuSetteichiKbn true, which leaves
            ' TsukinIkkatsuShikyu as it was.
            Dim isUpdate As Boolean = False
            Dim tsukinIkkatsuShikyu As Decimal = 0

            '通勤手当の支給項目を取得
            Dim shikyuRow As DataRow = shikyuTable.AsEnumerable() _
                .Where(Function(r) kyuyoCalc.Tsuki = r.Field(Of Integer)("Tsuki") AndAlso
                                   kyuyoCalc.Kai = r.Field(Of Integer)("Kai") AndAlso
                                   kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                   "3" = NullReplace.NStr(r("KoumokuKbn")) AndAlso
                                   "002" = NullReplace.NStr(r("KoumokuZokuseiCode"))) _
                .FirstOrDefault()

            ' With no commuting item, the lump amount is reset to zero and still written.
            If shikyuRow Is Nothing Then
                isUpdate = True
                tsukinIkkatsuShikyu = 0
            ElseIf Not NullReplace.NBool(shikyuRow("KoumokuSetteichiKbn")) Then
                isUpdate = True

                ' Picks the first employee-info row whose validity range contains kijunYmd. If
                ' there is none, every rate, cap and parking fee below falls back to zero or
                ' empty.
                Dim shain As NkyShainInfoData.M_NkyShainInfoRow = shainInfoTable.AsEnumerable() _
                    .Where(Function(r) kyuyoCalc.KanriID = r.KanriID AndAlso
                                       IsTekiyoRange(kijunYmd, r.StartYmd, r.EndYmd)) _
                    .FirstOrDefault()

                Dim kotsuTsukinhi As Decimal = 0
                Dim tsukinhi As Decimal = 0
                Dim tsukinhiKeisanKbn As String = If(shain Is Nothing, String.Empty, shain.TsukinhiKeisanKbn)
                Dim kotsuTanka As Decimal = If(shain Is Nothing, 0D, NullReplace.NDec(shain("KotsuTsukinhi")))
                Dim tsukinTanka As Decimal = If(shain Is Nothing, 0D, NullReplace.NDec(shain("Tsukinhi")))

                ' Any calculation class other than "0" or "1" leaves both amounts at zero. This
                ' includes the empty class used when there is no employee row.
                Select Case tsukinhiKeisanKbn
                    ' Class "0" takes the employee's stored amounts as they are, with no
                    ' attendance factor, cap or rounding.
                    Case "0"
                        kotsuTsukinhi = kotsuTanka
                        tsukinhi = tsukinTanka
                    Case "1"
                        '交通通勤費
                        Dim kotsuJyogen As Decimal = If(shain Is Nothing, 0D, shain.KotsuTsukinhiJyogen)
                        Dim kotsuKoumokuKbn As String = If(shain Is Nothing, String.Empty, shain.KotsuTsukinhiKoumokuKbn)
                        Dim kotsuKoumokuID As Integer = If(shain Is Nothing, 0, shain.KotsuTsukinhiKoumokuID)
                        ' Uses the first attendance row for the same month, run and employee whose
                        ' item class and ID match the employee's configured transit item. With no
                        ' match the value is 0, so the amount is 0.
                        Dim kotsuKintaiChi As Decimal = kintaiTable.AsEnumerable() _
                            .Where(Function(r) kyuyoCalc.Tsuki = r.Field(Of Integer)("Tsuki") AndAlso
                                               kyuyoCalc.Kai = r.Field(Of Integer)("Kai") AndAlso
                                               kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                               kotsuKoumokuKbn = NullReplace.NStr(r("KoumokuKbn")) AndAlso
                                               kotsuKoumokuID = NullReplace.NInt(r("KoumokuID"))) _
                            .Select(Function(r) GetKotsuTsukinKintaiChi(r)) _
                            .FirstOrDefault()
                        Dim kotsuKingaku As Decimal = kotsuTanka * kotsuKintaiChi
                        ' A cap of 0 means no cap. Under the cap, the product is rounded by
                        ' GetKomokuKazei using hasuKbn and tani; over it, the cap is used
                        ' directly. Example: rate 500 × 20 = 10000 with cap 8000 gives 8000, and
                        ' with cap 0 it gives the rounded 10000.
                        If kotsuJyogen = 0 OrElse kotsuKingaku <= kotsuJyogen Then
                            kotsuTsukinhi = GetKomokuKazei(hasuKbn, tani, kotsuKingaku)
                        Else
                            kotsuTsukinhi = kotsuJyogen
                        End If

                        '通勤費
                        Dim tsukinJyogen As Decimal = If(shain Is Nothing, 0D, shain.TsukinhiJyogen)
                        Dim tsukinKoumokuKbn As String = If(shain Is Nothing, String.Empty, shain.TsukinhiKoumokuKbn)
                        Dim tsukinKoumokuID As Integer = If(shain Is Nothing, 0, shain.TsukinhiKoumokuID)
                        ' Uses the same lookup and cap rule as the transit part, but with the
                        ' employee's commuting item and GetTsukinKintaiChi.
                        Dim tsukinKintaiChi As Decimal = kintaiTable.AsEnumerable() _
                            .Where(Function(r) kyuyoCalc.Tsuki = r.Field(Of Integer)("Tsuki") AndAlso
                                               kyuyoCalc.Kai = r.Field(Of Integer)("Kai") AndAlso
                                               kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                               tsukinKoumokuKbn = NullReplace.NStr(r("KoumokuKbn")) AndAlso
                                               tsukinKoumokuID = NullReplace.NInt(r("KoumokuID"))) _
                            .Select(Function(r) GetTsukinKintaiChi(r)) _
                            .FirstOrDefault()
                        Dim tsukinKingaku As Decimal = tsukinTanka * tsukinKintaiChi
                        If tsukinJyogen = 0 OrElse tsukinKingaku <= tsukinJyogen Then
                            tsukinhi = GetKomokuKazei(hasuKbn, tani, tsukinKingaku)
                        Else
                            tsukinhi = tsukinJyogen
                        End If
                End Select

                '定期代
                Dim teikiShikyu As Decimal = teikiShikyuTable.AsEnumerable() _
                    .Where(Function(r) kyuyoCalc.Tsuki = r.Field(Of Integer)("TeikiShikyuTsuki") AndAlso
                                       kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                       kyuyoCalc.Kai = 1) _
                    .Select(Function(r) GetTeikiShikyuGaku(r)) _
                    .FirstOrDefault()

                '駐車場代を加算しないか
                Dim chushajoJogai As Boolean
                ' Up to a fixed cutoff pay date, the parking fee is always excluded.
                If kyuyoCalc.Shikyubi <= DateValue("2026/03/31") Then
                    chushajoJogai = True
                Else
                    ' After the cutoff, parking is excluded when the employee has any pass row
                    ' with TeikiShikyuKbn "0" whose commute class, valid on the pay date, has a
                    ' name containing 駐. A class that is not found yields an empty name and does
                    ' not match.
                    chushajoJogai = tsukinTeikiTable.AsEnumerable() _
                        .Where(Function(r) r.KanriID = kyuyoCalc.KanriID AndAlso
                                           r.TeikiShikyuKbn = "0" AndAlso
                                           If(tsukinKbnTable.AsEnumerable() _
                                               .Where(Function(x) x.TsukinKbnID = NullReplace.NInt(r.TeikiTsukinKbn) AndAlso
                                                                  (x.StartYmd <= kyuyoCalc.Shikyubi.ToString("yyyyMMdd") AndAlso
                                                                   kyuyoCalc.Shikyubi.ToString("yyyyMMdd") <= x.EndYmd)) _
                                               .Select(Function(x) x.TsukinKbnName) _
                                               .FirstOrDefault(), String.Empty).Contains("駐")) _
                        .Any()
                End If

                ' The parking fee is added only when it is not excluded and an employee row
                ' exists.
                tsukinIkkatsuShikyu = kotsuTsukinhi + tsukinhi + teikiShikyu + If(chushajoJogai OrElse shain Is Nothing, 0D, shain.ChushajoDai)
            End If

            If isUpdate Then
                kyuyoCalc.BeginEdit()
                ' The sum is rounded through RoundDecimalColumnForP8S0 before storing. BeginEdit
                ' and EndEdit bracket the write as one row edit.
                kyuyoCalc("TsukinIkkatsuShikyu") = RoundDecimalColumnForP8S0(tsukinIkkatsuShikyu)
                kyuyoCalc.EndEdit()
            End If
        End Sub

        ''' <summary>
        ''' 通勤費の課税対象額・非課税対象額の計算
        ''' </summary>
        Private Sub CalcTsukinhiKazeiTaisho(ByVal kyuyoCalcShikyu As DataRow,
                                            ByVal shain As NkyShainInfoData.M_NkyShainInfoRow,
                                            ByVal kyuyo As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow,
                                            ByVal tsukinHikazei As CNkyTsukinhiHikazeiCalcData.C_NkyTsukinhiHikazeiCalcRow,
                                            ByVal tsukinKbnTable As NkyTsukinKbnData.M_NkyTsukinKbnDataTable)
            Dim koumokuSetteichi As Decimal = NullReplace.NDec(kyuyoCalcShikyu("KoumokuSetteichi"))
            Dim hikazeiGendo As Decimal = 0

            ' The employee's commute class defaults to ID 1 when there is no employee row or its
            ' TsukinKbnID is null.
            Dim tsukinKbnID As Integer = If(shain Is Nothing, 1, If(shain.IsTsukinKbnIDNull(), 1, shain.TsukinKbnID))
            Dim shikyuYmd As String = kyuyo.Shikyubi.ToString("yyyyMMdd")
            ' Pay dates on or before the cutoff look up the class valid from the day after it. The
            ' old class is then reached through that row's TsukinKbnOldID below.
            If kyuyo.Shikyubi.ToString("yyyyMMdd") <= "20260331" Then
                shikyuYmd = "20260401"
            End If

            Dim tsukinKbnRow As NkyTsukinKbnData.M_NkyTsukinKbnRow
            ' Only employees flagged HendoTsukinhiInputKbn use their own class; every other case
            ' uses class 1.
            If shain IsNot Nothing AndAlso shain.HendoTsukinhiInputKbn Then
                tsukinKbnRow = tsukinKbnTable.AsEnumerable() _
                    .Where(Function(r) r.TsukinKbnID = tsukinKbnID AndAlso
                                       r.StartYmd <= shikyuYmd AndAlso
                                       shikyuYmd <= r.EndYmd) _
                    .FirstOrDefault()
            Else
                tsukinKbnRow = tsukinKbnTable.AsEnumerable() _
                    .Where(Function(r) r.TsukinKbnID = 1 AndAlso
                                       r.StartYmd <= shikyuYmd AndAlso
                                       shikyuYmd <= r.EndYmd) _
                    .FirstOrDefault()
            End If

            '旧区分の取得
            If kyuyo.Shikyubi.ToString("yyyyMMdd") <= "20260331" AndAlso tsukinKbnRow IsNot Nothing Then
                ' StartYmd is formatted as 0000/00/00 so it can be parsed as a date. The old row
                ' must end exactly one day before the new row starts, and its ID must equal
                ' TsukinKbnOldID. If no row matches, the limit becomes 0.
                Dim oldEndYmd As String = DateTime.Parse(Format(NullReplace.NInt(tsukinKbnRow.StartYmd), "0000/00/00")).AddDays(-1).ToString("yyyyMMdd")
                tsukinKbnRow = tsukinKbnTable.AsEnumerable() _
                    .Where(Function(r) r.TsukinKbnID = tsukinKbnRow.TsukinKbnOldID AndAlso
                                       r.EndYmd = oldEndYmd) _
                    .FirstOrDefault()
            End If

            hikazeiGendo = If(tsukinKbnRow Is Nothing, 0D, tsukinKbnRow.Hikazei)

            Dim kazei As Decimal = 0
            Dim hikazei As Decimal = 0
            ' With KoumokuSetteichiKbn true, the set value is capped at the class limit. Value
            ' 20000 with limit 15000 gives taxable 5000 and non-taxable 15000; value 10000 gives
            ' taxable 0 and non-taxable 10000.
            If NullReplace.NBool(kyuyoCalcShikyu("KoumokuSetteichiKbn")) Then
                If koumokuSetteichi <= hikazeiGendo Then
                    kazei = 0
                    hikazei = koumokuSetteichi
                Else
                    kazei = koumokuSetteichi - hikazeiGendo
                    hikazei = hikazeiGendo
                End If
            Else
                ' Otherwise the limit comes from the tsukinHikazei row (0 when absent). The whole
                ' limit is taken as non-taxable and the remainder as taxable, without comparing
                ' the two.
                hikazeiGendo = If(tsukinHikazei Is Nothing, 0D, tsukinHikazei.Hikazei)
                kazei = koumokuSetteichi - hikazeiGendo
                hikazei = hikazeiGendo
            End If

            kyuyoCalcShikyu.BeginEdit()
            kyuyoCalcShikyu("KazeiTaisho") = RoundDecimalColumnForP8S0(kazei)
            kyuyoCalcShikyu("HikazeiTaisho") = RoundDecimalColumnForP8S0(hikazei)
            kyuyoCalcShikyu.EndEdit()
        End Sub

        ''' <summary>
        ''' 適用期間内の社員情報か
        ''' </summary>
        Private Function IsTekiyoShain(ByVal kijunYmd As String,
                                       ByVal r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            ' Applies the same IsTekiyoRange check used inline when choosing the employee row,
            ' here to one row's StartYmd and EndYmd.
            Return IsTekiyoRange(kijunYmd, r.StartYmd, r.EndYmd)
        End Function

        ''' <summary>
        ''' 総支給額などの集計
        ''' </summary>
        Private Sub CalcTotalShikyuShukei(ByVal kyuyoCalc As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow,
                                          ByVal shikyuTable As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable)
            ' Only payment rows that IsShukeiTaishoShikyu accepts for this calculation row are
            ' summed.
            Dim shikyuRows As DataRow() = shikyuTable.AsEnumerable() _
                .Where(Function(r) IsShukeiTaishoShikyu(r, kyuyoCalc)) _
                .ToArray()

            Dim kazei As Decimal = 0
            Dim hikazei As Decimal = 0
            Dim chinginShukei As Decimal = 0
            Dim houshuShukei As Decimal = 0
            Dim kinsenShiharai As Decimal = 0
            Dim genbutsuShiharai As Decimal = 0
            Dim totalShikyu As Decimal = 0

            If shikyuRows IsNot Nothing Then
                ' Each total is a separate pass over the same rows, filtered by its own predicate.
                ' An empty set of rows leaves every total at 0.
                kazei = shikyuRows.Sum(Function(r) GetShikyuKazeiTaisho(r))
                hikazei = shikyuRows.Sum(Function(r) GetShikyuHikazeiTaisho(r))
                chinginShukei = shikyuRows.Where(Function(r) IsChinginShukeiTaisho(r)).Sum(Function(r) GetChinginShukeiGaku(r))
                houshuShukei = shikyuRows.Where(Function(r) IsHoushuShukeiTaisho(r)).Sum(Function(r) GetHoushuShukeiGaku(r))
                kinsenShiharai = shikyuRows.Where(Function(r) IsKinsenShiharai(r)).Sum(Function(r) GetKinsenShiharaiGaku(r))
                genbutsuShiharai = shikyuRows.Where(Function(r) IsGenbutsuShiharai(r)).Sum(Function(r) GetGenbutsuShiharaiGaku(r))
                ' The grand total adds the lump commuting amount stored on kyuyoCalc, so
                ' CalcTsukinIkkatsuShikyu must update it first for the total to be current.
                totalShikyu = NullReplace.NDec(kyuyoCalc("TsukinIkkatsuShikyu")) + shikyuRows.Where(Function(r) IsTotalShikyuTaisho(r)).Sum(Function(r) GetTotalShikyuGaku(r))
            End If

            ' All seven totals are rounded and written in one edit, zeros included, so earlier
            ' values are always overwritten.
            kyuyoCalc.BeginEdit()
            kyuyoCalc("KazeiTaisho") = RoundDecimalColumnForP8S0(kazei)
            kyuyoCalc("HikazeiTaisho") = RoundDecimalColumnForP8S0(hikazei)
            kyuyoCalc("ChinginShukeiTaisho") = RoundDecimalColumnForP8S0(chinginShukei)
            kyuyoCalc("HoushuShukeiTaisho") = RoundDecimalColumnForP8S0(houshuShukei)
            kyuyoCalc("KinsenShiharai") = RoundDecimalColumnForP8S0(kinsenShiharai)
            kyuyoCalc("GenbutsuShiharai") = RoundDecimalColumnForP8S0(genbutsuShiharai)
            kyuyoCalc("TotalShikyu") = RoundDecimalColumnForP8S0(totalShikyu)
            kyuyoCalc.EndEdit()
        End Sub
    End Class

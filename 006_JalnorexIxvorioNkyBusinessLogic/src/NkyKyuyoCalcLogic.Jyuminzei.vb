' Computes the Jyuminzei deduction balance and the GetsujiGenzei monthly reduction on payroll
' DataTables in place, plus rounding and payday-window helpers used by those calculations.
' UpdateJyuminzei joins deduction rows, calculation-judgement rows, payslip rows and employee
' Jyuminzei master rows, then for each match derives a remaining amount from the master row's
' running totals and writes it to KojoZan, on some paths also resetting those totals or setting
' KojoGaku. UpdateGetsujiGenzei sums earlier reductions found on the kyuyo and shoyo payday tables
' inside the window IsShikyubiRange allows, caps this payment's reduction by what is left of the
' employee's allowance and lowers the special-collection deduction value by it. Both rely on
' FirstOrDefault or FindBy results being present, since those results are used without a Nothing
' check.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region "計算ロジック"

#Region "社会保険計算"
#Region "住民税更新"
    ''' <summary>
    ''' 住民税処理
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="calcKojoData">控除項目計算データ</param>
    ''' <param name="tekiyoDate">対象年月日付</param>
    ''' <param name="kakotsukiData">計算判定マスタ</param>
    ''' <param name="calcData">給与明細データ</param>
    ''' <param name="shainJyuminZeiData">社員住民税マスタ</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub UpdateJyuminzei(ByVal userContext As NkyUserContextData _
     , ByVal calcKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
     , ByVal tekiyoDate As String _
     , ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
     , ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
     , ByVal shainJyuminZeiData As NkyShainJyuminzeiData.M_NkyShainJyuminzeiDataTable _
     , ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable _
     , ByVal kyuyoShikyubi As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiDataTable)

        Dim shikyubi As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        Dim jyuminzeiChoshuStartKbn As String
        Dim febShr As Boolean

        '住民税徴収開始区分、開始月のシフト項目を取得
        jyuminzeiChoshuStartKbn = basicInfoData(0).JyuminzeiChoshuStartKbn
        ' febShr stays False unless the master payday row below falls in month 2 and
        ' KyuyoShiharaibi is set to a value other than 30 or 31, e.g. a February payday with
        ' KyuyoShiharaibi 25 sets it, 31 does not.
        febShr = False

        ' The key values are passed as fixed literals; the returned row is used directly, so a
        ' matching payday master row must exist or IsShikyubiNull is called on Nothing.
        ' basicInfoData must also hold at least one row, since index 0 is read above.
        shikyubi = kyuyoShikyubi.FindByJimushoIDNaibuIDShikyuKbnIDTsukiKaiStartYmd(userContext.JimushoID, userContext.Komonsaki.NaibuID, 0, 1, 1, "00000000")
        If shikyubi.IsShikyubiNull = False Then
            If shikyubi.Shikyubi.Month = 2 Then
                If Not basicInfoData(0).IsKyuyoShiharaibiNull AndAlso basicInfoData(0).KyuyoShiharaibi <> 30 AndAlso basicInfoData(0).KyuyoShiharaibi <> 31 Then
                    febShr = True
                End If
            End If
        End If

        ' Deduction rows are matched to judgement rows with CalcKbn 0 and KojoKbn 1 on ShainID,
        ' KaishaID and KojoID (read from the untyped row by name and converted with CInt), then to
        ' payslip rows on ShainID, ShikyuKbn and KaishaID, then to every Jyuminzei master row
        ' whose TekiyoYm is not after the target month formatted yyyyMM. The From after each Group
        ' Join drops items with no match, and one employee can yield several items when several
        ' master rows qualify.
        Dim calcData_Join_calcKojo = From calcKojo In calcKojoData _
                                     Join calcHt In (From ht In kakotsukiData _
                                                     Where ht.CalcKbn = 0 _
                                                         And ht.KojoKbn = 1) _
                                         On CInt(calcKojo("ShainID")) Equals calcHt.ShainID _
                                         And CInt(calcKojo("KaishaID")) Equals calcHt.KaishaID _
                                         And CInt(calcKojo("KojoID")) Equals calcHt.KojoID _
                                     Group Join kyuyo In calcData _
                                         On calcHt.ShainID Equals kyuyo.ShainID _
                                         And calcHt.ShikyuKbn Equals kyuyo.ShikyuKbn _
                                         And calcHt.KaishaID Equals kyuyo.KaishaID Into dtl = Group _
                                     From calcKyuyo In dtl _
                                     Group Join zei In (From other In shainJyuminZeiData _
                                                        Where other.TekiyoYm <= CDate(tekiyoDate).ToString("yyyyMM")) _
                                         On calcKyuyo.ShainID Equals zei.ShainID Into dtr = Group _
                                     From calcd In dtr _
                                     Where calcd.KaishaID.Equals(calcKyuyo.KaishaID) _
                                         And calcd.ShikyuKbn.Equals(calcKyuyo.ShikyuKbn)

        ' ToList fixes the joined set before the loop body changes the master rows it refers to;
        ' each item is handled independently.
        calcData_Join_calcKojo.ToList.ForEach(Sub(joinData)
            Dim calcd = joinData.calcd
            '住民税特徴区分の取得
            Dim tokuchoMonth As Integer
            Dim gakukanZan As Decimal

            ' Both values are reset for every joined item, so a start month or balance from one
            ' item never leaks into the next.
            tokuchoMonth = 0
            gakukanZan = 0

            '徴収開始区分の入力がある場合のみ下記の処理を行う
            If jyuminzeiChoshuStartKbn = 1 Then
                '１．前月控除前額－等級１．住民税対象額=0の場合
                If calcd.GetsubetsuRuikeimaeKojozen - calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                    ' When the previous pre-deduction total equals Toukyu1JyuminzeiTaishogaku, the
                    ' start month is one before CalcTsuki (CalcTsuki 5 gives 4, so the reached
                    ' test below is true); otherwise it is one after (5 gives 6, not reached).
                    ' CalcTsuki 1 in the first case gives 0, which later tests treat as no start
                    ' month.
                    tokuchoMonth = calcd.CalcTsuki - 1
                    '２．上記以外（前月と等級が異なる場合）
                Else
                    tokuchoMonth = calcd.CalcTsuki + 1
                End If
            End If

            '通常徴収開始区分２００8年01月～2011年03月対象分
            If CInt(calcd.CalcNo) >= (2008 * 100 + 1) AndAlso CInt(calcd.CalcNo) <= (2011 * 100 + 3) Then
                ' This branch covers CalcNo values, converted with CInt and compared as
                ' year*100+month numbers, inside the fixed window above; febShr and a payday in
                ' February decide which sub-case applies.
                If febShr Then
                    ' IsFebruaryShiharaibi needs month 2 and a day from 1 to 29, e.g. (2, 15) is
                    ' True and (2, 30) or (3, 15) is False.
                    If IsFebruaryShiharaibi(calcd.CalcTsuki, calcd.TaishoDay) Then

                        '控除後残額
                        gakukanZan = calcd.GetsubetsuRuikeiZan - joinData.calcKojo("Kettei")

                        '額がマイナス、かつ控除額が発生時
                        If gakukanZan < 0 AndAlso joinData.calcKojo("KoumokuKivo") <> 0 Then
                            '控除後残額を0とする
                            gakukanZan = 0

                            '徴収開始月に達した場合、２月控除後残額を累計残として徴収す
                        ElseIf tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                            ' Once the start month has been reached the balance is not carried; 0
                            ' is written to KojoZan.
                            gakukanZan = 0
                        Else

                            '徴収開始月に達した場合、控除後残額を累計残として徴収する
                            If tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then

                                gakukanZan = 0
                            Else
                                ' With a non-zero Kettei, gakukanZan keeps the value
                                ' GetsubetsuRuikeiZan minus Kettei, e.g. 10000 - 4000 = 6000.
                                If joinData.calcKojo("Kettei") <> 0 Then
                                    If gakukanZan = 0 Then
                                        '不足は当月分として残す
                                        calcd.KojoZan = 0
                                    End If

                                Else
                                    '戻された金額は、0より小さいか、等しいかのいずれか
                                    '0（限度額未到達）の場合には、累計残に根拠となる
                                    '累計額を加算する。
                                    If gakukanZan > calcd.Toukyu1JyuminzeiTaishogaku Then
                                    Else
                                        ' gakukanZan is kept only when it exceeds
                                        ' Toukyu1JyuminzeiTaishogaku, e.g. 5000 against 4000 stays
                                        ' 5000, 3000 against 4000 becomes 0.
                                        gakukanZan = 0
                                    End If
                                End If
                            End If
                        End If
                    Else
                        '控除後残額
                        gakukanZan = calcd.GetsubetsuRuikeiZan - joinData.calcKojo("Kettei")

                        '額がマイナス、かつ控除額が発生時
                        If gakukanZan < 0 AndAlso joinData.calcKojo("KoumokuKivo") <> 0 Then
                            '控除後残額を0とする
                            gakukanZan = 0

                            '徴収開始月に達した場合、２月控除後残額を累計残として徴収す
                        ElseIf tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                            ' Reaching the start month clears the balance before the refund
                            ' arithmetic below can run.
                            gakukanZan = 0
                        Else
                            '戻された金額が今回控除額より低い場合
                            If gakukanZan < 0 Then
                                ' A shortfall is offset by Toukyu1JyuminzeiTaishogaku and signed
                                ' by the running balance, e.g. Zan 3000, Kettei 5000, Toukyu1
                                ' 4000: (-2000 + 4000) * 1 = 2000; a Zan of 0 makes Sign 0 and the
                                ' result 0.
                                gakukanZan = (gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku) * System.Math.Sign(calcd.GetsubetsuRuikeiZan)
                            Else
                                ' A non-negative remainder gets Toukyu1JyuminzeiTaishogaku added,
                                ' e.g. 8000 - 5000 = 3000 plus 4000 gives 7000.
                                gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                            End If
                        End If

                    End If

                Else
                    '控除後残額
                    gakukanZan = calcd.GetsubetsuRuikeiZan - joinData.calcKojo("Kettei")

                    '額がマイナス、かつ控除額が発生時
                    If gakukanZan < 0 AndAlso joinData.calcKojo("KoumokuKivo") <> 0 Then
                        '控除後残額を0とする
                        gakukanZan = 0

                        '徴収開始月に達した場合、２月控除後残額を累計残として徴収す
                    ElseIf tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                        ' Same reached-start-month rule as in the February path: the carried
                        ' balance is dropped.
                        gakukanZan = 0
                    Else

                        '徴収開始月に達した場合、控除後残額を累計残として徴収する
                        If tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then

                            gakukanZan = 0
                        Else
                            ' Kettei is read from the untyped deduction row, so these comparisons
                            ' and the subtraction above rely on late-bound numeric conversion of
                            ' that column.
                            If joinData.calcKojo("Kettei") <> 0 Then
                                If gakukanZan = 0 Then
                                    '不足は当月分として残す
                                    calcd.KojoZan = 0
                                Else
                                    '戻された金額が今回控除額より低い場合
                                    If gakukanZan < 0 Then
                                        ' Same shortfall rule as the February path: Zan 3000,
                                        ' Kettei 5000, Toukyu1 4000 gives (-2000 + 4000) *
                                        ' Sign(3000) = 2000.
                                        gakukanZan = (gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku) * System.Math.Sign(calcd.GetsubetsuRuikeiZan)
                                    Else
                                        gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                    End If
                                End If

                            Else
                                '前画面に空白のレコードが存在するとき
                                If calcd.Toukyu1JyuminzeiTaishogaku = Decimal.MinValue Then
                                    ' Decimal.MinValue in Toukyu1JyuminzeiTaishogaku is taken as
                                    ' the blank-record marker; the balance then becomes
                                    ' GetsubetsuRuikeiZan plus Toukyu1GetsubetsuShikyugaku, e.g.
                                    ' 2000 + 1500 = 3500.
                                    gakukanZan = calcd.GetsubetsuRuikeiZan + calcd.Toukyu1GetsubetsuShikyugaku
                                Else
                                    '戻された金額は、0より小さいか、等しいかのいずれか
                                    '0（限度額未到達）の場合には、累計残に根拠となる
                                    '累計額を加算する。
                                    If gakukanZan > calcd.Toukyu1JyuminzeiTaishogaku Then
                                    Else
                                        ' Same keep-only-if-larger rule as the February path.
                                        gakukanZan = 0
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
                '上記期間以外の特例徴収税額処理
            Else
                ' Outside the CalcNo window Kettei is not subtracted; gakukanZan starts from
                ' GetsubetsuRuikeiZan where it is assigned, and the February sub-case is chosen as
                ' in the window branch.
                If febShr Then
                    ' Only a February payday (day 1 to 29) with febShr set reaches the rules that
                    ' clear the balance in month 2.
                    If IsFebruaryShiharaibi(calcd.CalcTsuki, calcd.TaishoDay) Then

                        '控除後残額
                        gakukanZan = calcd.GetsubetsuRuikeiZan

                        '額がマイナス、かつ控除額が発生時
                        If gakukanZan < 0 AndAlso joinData.calcKojo("Kettei") <> 0 Then
                            '控除後残額を0とする
                            gakukanZan = 0
                            '徴収開始月に達した場合、0を累計残として徴収す
                        ElseIf tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                            ' Reaching the start month, or CalcTsuki 2 in the next case, sets the
                            ' balance to 0.
                            gakukanZan = 0
                        ElseIf calcd.CalcTsuki = 2 Then
                            '徴収開始月に達した場合、累計残を４月に預ける
                            gakukanZan = 0
                        Else
                            '徴収開始区分の入力がある場合のみ下記の処理を行う
                            If jyuminzeiChoshuStartKbn = 1 Then
                                '上記以外（前月と等級が異なる場合）
                                tokuchoMonth = calcd.CalcTsuki + 2

                                '徴収開始月に達した場合、控除後残額を累計残として徴収する
                                If tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then

                                    gakukanZan = 0
                                Else
                                    If joinData.calcKojo("Kettei") <> 0 Then
                                        '戻された金額は、0より小さいか、等しいかのいずれか
                                        '0（限度額未到達）の場合には、累計残に根拠となる
                                        '累計額を加算する。
                                        If gakukanZan > calcd.Toukyu1JyuminzeiTaishogaku Then
                                        Else
                                            gakukanZan = 0
                                        End If
                                    Else
                                        '戻された金額は、0より小さいか、等しい
                                        If gakukanZan < 0 AndAlso 0 = calcd.Toukyu1JyuminzeiTaishogaku Then
                                            ' 前月戻された
                                            gakukanZan = 0
                                            ' After clearing the balance, the master's running
                                            ' balance is replaced by
                                            ' GetNew_RuiGetsubetsuRuikeiZan.
                                            calcd.GetsubetsuRuikeiZan = calcd.GetNew_RuiGetsubetsuRuikeiZan
                                        ElseIf gakukanZan <> 0 AndAlso calcd.GetsubetsuRuikeiZan = 0 _
                                                            AndAlso gakukanZan = calcd.Toukyu1JyuminzeiTaishogaku Then
                                            '前月戻された
                                            gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                        ElseIf gakukanZan > 0 Then
                                            gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                        End If
                                        ' Whatever sub-case ran, this period's
                                        ' Toukyu1GetsubetsuShikyugaku is added to the running
                                        ' total, e.g. 12000 + 3000 = 15000.
                                        calcd.GetsubetsuRuikei += calcd.Toukyu1GetsubetsuShikyugaku
                                    End If
                                    ' KojoGaku takes Shotokuzei_Shakaihokenryo plus
                                    ' Toukyu1JyuminzeiTaishogaku only when that amount is
                                    ' negative, e.g. 20000 and -3000 give 17000, 20000 and 3000
                                    ' give 20000.
                                    calcd.KojoGaku = calcd.Shotokuzei_Shakaihokenryo + IIf(calcd.Toukyu1JyuminzeiTaishogaku < 0, calcd.Toukyu1JyuminzeiTaishogaku, 0)
                                End If
                            Else
                                ' Without a start-month code, only the sign of the balance and a
                                ' zero Toukyu1JyuminzeiTaishogaku decide the result.
                                If joinData.calcKojo("Kettei") <> 0 Then
                                    ' A negative balance with a zero Toukyu1JyuminzeiTaishogaku is
                                    ' cleared and GetsubetsuRuikei is replaced by
                                    ' GetNew_RuiGetsubetsuRuikei.
                                    If gakukanZan < 0 AndAlso calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                                        gakukanZan = 0
                                        calcd.GetsubetsuRuikei = calcd.GetNew_RuiGetsubetsuRuikei
                                    ElseIf gakukanZan < 0 Then
                                        ' Any other negative balance is turned positive, e.g.
                                        ' -2500 becomes 2500.
                                        gakukanZan = gakukanZan * -1
                                    End If
                                Else
                                    ' With Kettei 0, a zero Toukyu1JyuminzeiTaishogaku clears the
                                    ' balance and resets GetsubetsuRuikei the same way; otherwise
                                    ' the balance is kept.
                                    If 0 = calcd.Toukyu1JyuminzeiTaishogaku Then
                                        gakukanZan = 0
                                        calcd.GetsubetsuRuikei = calcd.GetNew_RuiGetsubetsuRuikei
                                    End If

                                End If

                            End If
                        End If

                    Else
                        '額がマイナス、かつ控除額が発生時
                        If calcd.GetsubetsuRuikeiZan < 0 AndAlso joinData.calcKojo("KoumokuKivo") <> 0 Then
                            '徴収開始区分の入力がある場合のみ下記の処理を行う
                            If jyuminzeiChoshuStartKbn = 1 Then
                                '１．前月控除前額－等級１．住民税対象額=0の場合
                                If calcd.GetsubetsuRuikeimaeKojozen - calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                                    gakukanZan = calcd.GetsubetsuRuikeiZan - calcd.GetsubetsuRuikeiZan
                                    '２．上記以外（前月と等級が異なる場合）
                                Else
                                    ' A negative running balance with a non-zero KoumokuKivo is
                                    ' reduced by KoumokuKivo, or by Toukyu1JyuminzeiTaishogaku
                                    ' without a start-month code, e.g. -2000 - 1000 = -3000.
                                    gakukanZan = calcd.GetsubetsuRuikeiZan - joinData.calcKojo("KoumokuKivo")
                                End If

                            Else
                                gakukanZan = calcd.GetsubetsuRuikeiZan - calcd.Toukyu1JyuminzeiTaishogaku
                            End If


                            '額がマイナスではない、かつ控除額が発生時
                        ElseIf calcd.GetsubetsuRuikeiZan > 0 AndAlso joinData.calcKojo("KoumokuKivo") <> 0 Then
                            '２．前月累計総額の前月残額が=新控除額＞０
                            If calcd.GetsubetsuRuikeiZan - calcd.Toukyu1JyuminzeiTaishogaku > 0 _
                                 AndAlso calcd.GetsubetsuRuikeiZan - joinData.calcKojo("KoumokuKivo") > 0 Then
                                ' Both remainders must be positive, e.g. Zan 10000, Toukyu1 4000,
                                ' Kivo 3000: 6000 and 7000 are positive, so the result is 7000.
                                gakukanZan = calcd.GetsubetsuRuikeiZan - joinData.calcKojo("KoumokuKivo")
                            Else
                                '徴収開始区分の入力がある場合のみ下記の処理を行う
                                If jyuminzeiChoshuStartKbn = 1 Then
                                    '１．前月控除前額－等級１．住民税対象額=0の場合
                                    If calcd.GetsubetsuRuikeimaeKojozen - calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                                        ' The two GetsubetsuRuikeiZan terms cancel, so the result
                                        ' equals the negated Toukyu1JyuminzeiTaishogaku, e.g. 4000
                                        ' gives -4000.
                                        gakukanZan = (calcd.GetsubetsuRuikeiZan * -1) + calcd.GetsubetsuRuikeiZan - calcd.Toukyu1JyuminzeiTaishogaku
                                    End If
                                End If
                            End If

                        Else
                            '戻された金額は、0より小さいか、等しいかのいずれか
                            '0（限度額未到達）の場合には、累計残に根拠となる
                            '累計額を加算する。
                            '戻された金額は、0より小さいかの場合
                            If calcd.GetsubetsuRuikei < 0 Then
                                ' A negative GetsubetsuRuikei clears the balance and restores the
                                ' running total from GetNew_RuiGetsubetsuRuikei.
                                gakukanZan = 0
                                calcd.GetsubetsuRuikei = calcd.GetNew_RuiGetsubetsuRuikei
                            Else
                                '徴収開始区分の入力がある場合のみ下記の処理を行う
                                If jyuminzeiChoshuStartKbn = 1 Then
                                    '１．前月控除前額－等級１．住民税対象額=0の場合
                                    If calcd.GetsubetsuRuikeimaeKojozen - calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                                        '前月戻された
                                        gakukanZan = calcd.GetsubetsuRuikeiZan - calcd.Toukyu1JyuminzeiTaishogaku
                                        ' The derived balance, e.g. Zan 5000 minus Toukyu1 4000 =
                                        ' 1000, is also added to GetsubetsuRuikei.
                                        calcd.GetsubetsuRuikei = calcd.GetsubetsuRuikei + gakukanZan
                                    Else
                                        '戻された金額は、0より小さいか、等しい
                                        If gakukanZan < 0 AndAlso 0 = calcd.Toukyu1JyuminzeiTaishogaku Then
                                            ' 前月戻された
                                            gakukanZan = 0
                                            ' Mirrors the February sub-case: clear the balance and
                                            ' reload GetsubetsuRuikeiZan from
                                            ' GetNew_RuiGetsubetsuRuikeiZan.
                                            calcd.GetsubetsuRuikeiZan = calcd.GetNew_RuiGetsubetsuRuikeiZan
                                        ElseIf gakukanZan <> 0 AndAlso calcd.GetsubetsuRuikeiZan = 0 _
                                                            AndAlso gakukanZan = calcd.Toukyu1JyuminzeiTaishogaku Then
                                            '前月戻された
                                            gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                        ElseIf gakukanZan > 0 Then
                                            gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                        End If
                                        ' Toukyu1GetsubetsuShikyugaku is added to the running
                                        ' total on every path of this sub-case.
                                        calcd.GetsubetsuRuikei += calcd.Toukyu1GetsubetsuShikyugaku
                                    End If
                                    ' Same KojoGaku rule as the February sub-case: only a negative
                                    ' Toukyu1JyuminzeiTaishogaku lowers Shotokuzei_Shakaihokenryo.
                                    calcd.KojoGaku = calcd.Shotokuzei_Shakaihokenryo + IIf(calcd.Toukyu1JyuminzeiTaishogaku < 0, calcd.Toukyu1JyuminzeiTaishogaku, 0)
                                Else
                                    gakukanZan = gakukanZan * -1
                                End If
                            End If

                        End If

                    End If
                Else
                    '控除後残額
                    gakukanZan = calcd.GetsubetsuRuikeiZan

                    '額がマイナス、かつ控除額が発生時
                    If gakukanZan < 0 AndAlso joinData.calcKojo("Kettei") <> 0 Then
                        ' Without febShr, a negative balance with a non-zero Kettei is offset and
                        ' negated, e.g. (-2000 + 1500) * -1 = 500.
                        gakukanZan = (gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku) * -1

                        '徴収開始月に達した場合、0を累計残として徴収す
                    ElseIf tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                        ' Reaching the start month drops the balance; the next case also clears it
                        ' in month 2 when twice GetTeigetsuShikyugaku minus
                        ' Toukyu1JyuminzeiTaishogaku is not positive, e.g. 3000 + 3000 - 7000 =
                        ' -1000.
                        gakukanZan = 0
                    ElseIf calcd.CalcTsuki = 2 AndAlso (calcd.GetTeigetsuShikyugaku + calcd.GetTeigetsuShikyugaku - calcd.Toukyu1JyuminzeiTaishogaku) <= 0 Then
                        '徴収開始月に達した場合、累計残を４月に預ける
                        gakukanZan = 0
                    Else
                        '徴収開始区分の入力がある場合のみ下記の処理を行う
                        If jyuminzeiChoshuStartKbn = 1 Then
                            '１．前月控除前額－等級１．住民税対象額=0の場合
                            If calcd.GetsubetsuRuikeimaeKojozen - calcd.Toukyu1JyuminzeiTaishogaku = 0 Then
                                ' Both outcomes of the equality test set the start month two after
                                ' CalcTsuki, e.g. 4 becomes 6.
                                tokuchoMonth = calcd.CalcTsuki + 2
                                '２．上記以外（前月と等級が異なる場合）
                            Else
                                tokuchoMonth = calcd.CalcTsuki + 2
                            End If

                            '徴収開始月に達した場合、控除後残額を累計残として徴収する
                            If tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then

                                ' With the start month reached the carried balance is written as
                                ' 0.
                                gakukanZan = 0
                            Else
                                ' With a non-zero Kettei the start month is set again and the
                                ' balance is cleared only if that month has been reached.
                                If joinData.calcKojo("Kettei") <> 0 Then
                                    '上記以外（前月と等級が異なる場合）
                                    tokuchoMonth = calcd.CalcTsuki + 2

                                    '徴収開始月に達した場合、控除後残額を累計残として徴収す
                                    If tokuchoMonth <> 0 AndAlso calcd.CalcTsuki >= tokuchoMonth Then
                                        gakukanZan = 0
                                    End If
                                Else
                                    '戻された金額は、0より小さいか、等しいかのいずれか
                                    '0（限度額未到達）の場合には、累計残に根拠となる
                                    '累計額を加算する。
                                    If gakukanZan > calcd.Toukyu1JyuminzeiTaishogaku Then
                                    Else
                                        ' Same keep-only-if-larger rule: a balance not above
                                        ' Toukyu1JyuminzeiTaishogaku becomes 0.
                                        gakukanZan = 0
                                    End If
                                End If
                            End If

                        Else
                            '戻された金額が今回控除額と同じかそれ以上の場合
                            If joinData.calcKojo("Kettei") > calcd.Toukyu1JyuminzeiTaishogaku Then
                                ' When Kettei exceeds Toukyu1JyuminzeiTaishogaku the amount is
                                ' added without a sign change, e.g. 3000 + 4000 = 7000.
                                gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                            Else
                                '戻された金額が今回控除額より低い場合
                                If gakukanZan < 0 Then
                                    ' A negative balance is offset then negated, e.g. (-5000 +
                                    ' 4000) * -1 = 1000; a non-negative one simply has
                                    ' Toukyu1JyuminzeiTaishogaku added.
                                    gakukanZan = (gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku) * -1
                                Else
                                    gakukanZan = gakukanZan + calcd.Toukyu1JyuminzeiTaishogaku
                                End If
                            End If

                        End If

                    End If

                End If
            End If

            ' Every branch ends here, so the stored KojoZan is always the gakukanZan computed
            ' above for this item.
            calcd.KojoZan = gakukanZan
        End Sub)

    End Sub

#End Region

#Region "月次減税無イベント処理"
    ''' <summary>
    ''' 月次減税無イベント処理
    ''' </summary>
    Private Sub UpdateGetsujiGenzei(ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable _
    , ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable _
    , ByVal kyuyoMeisaiData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
    , ByVal kyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiDataTable _
    , ByVal shoyoShikyubiData As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiDataTable _
    , ByVal kyuyoKojoData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable)

        Dim getsujiGenzeiGokei As Decimal    '・・・月次減税累計
        Dim gengakugokei As Decimal          '・・・総額月次減額
        Dim getsujiGenzeiZanGaku As Decimal '・・・月次減税残額
        Dim row_kojoX As DataRow
        Dim getsujiGenzeimaeKojoZan As Decimal '月次減税前控除残額
        Dim item As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow

        ' Each judgement row is handled on its own; employee, payslip and deduction rows are all
        ' matched on KaishaID, ShainID, UpdYmd and UpdKaisu.
        For Each calcHt In kakotsukiData
            ' FirstOrDefault returns Nothing without a match, and the next line reads
            ' SpecialKojoTaishoKbn directly, so a matching employee row must exist.
            Dim shainInfo = (From s In shainInfoData Where s.KaishaID.Equals(calcHt.KaishaID) _
                        And s.ShainID.Equals(calcHt.ShainID) _
                        And s.UpdYmd.Equals(calcHt.UpdYmd) _
                        And s.UpdKaisu.Equals(calcHt.UpdKaisu)).FirstOrDefault

            ' Rows with SpecialKojoTaishoKbn True are skipped entirely and keep their previous
            ' values.
            If shainInfo.SpecialKojoTaishoKbn = False Then  '特別徴収控除対象区分が対象外の場合
                ' The payslip row is written below without a check, so it must also exist for the
                ' same keys.
                item = (From i In kyuyoMeisaiData Where i.KaishaID.Equals(calcHt.KaishaID) _
                           And i.ShainID.Equals(calcHt.ShainID) _
                           And i.UpdYmd.Equals(calcHt.UpdYmd) _
                           And i.UpdKaisu.Equals(calcHt.UpdKaisu)).FirstOrDefault

                ' All totals are reset per judgement row, since the lambdas below add into
                ' gengakugokei.
                gengakugokei = 0
                getsujiGenzeimaeKojoZan = 0
                getsujiGenzeiGokei = 0
                getsujiGenzeiZanGaku = 0

                ' The lambda adds each earlier kyuyo payday's GetKyuyoGetsujiGenzeiRuikei into the
                ' captured gengakugokei; only paydays from the start of the calculation year up to
                ' the day before calcHt.Shikyubi count.
                Call (From s In kyuyoShikyubiData Where s.UpdYmd.Equals(calcHt.UpdYmd) _
                                                   And s.ShainID.Equals(calcHt.ShainID) _
                                                   And s.KaishaID.Equals(calcHt.KaishaID) _
                                                   And s.UpdKaisu.Equals(calcHt.UpdKaisu) _
                                                   And IsShikyubiRange(s.Shikyubi, calcHt.Shikyubi)).ToList _
                    .ForEach(Sub(kyuyoKyuyoShikyubi) gengakugokei = gengakugokei + kyuyoKyuyoShikyubi.GetKyuyoGetsujiGenzeiRuikei)

                ' Shoyo paydays in the same window add GetSyoyoGetsujiGenzeiRuikei to the same
                ' total, so both kinds of payment share one allowance.
                Call (From s In shoyoShikyubiData Where s.UpdYmd.Equals(calcHt.UpdYmd) _
                                                   And s.ShainID.Equals(calcHt.ShainID) _
                                                   And s.KaishaID.Equals(calcHt.KaishaID) _
                                                   And s.UpdKaisu.Equals(calcHt.UpdKaisu) _
                                                   And IsShikyubiRange(s.Shikyubi, calcHt.Shikyubi)).ToList _
                    .ForEach(Sub(kyuyoShoyoShikyubi) gengakugokei = gengakugokei + kyuyoShoyoShikyubi.GetSyoyoGetsujiGenzeiRuikei)

                item.GetsujiGenzeimaeRuikei = gengakugokei

                ' Remaining allowance is SpecialKojoGaku minus earlier reductions, floored at 0,
                ' e.g. 30000 - 22000 = 8000, while 30000 - 32000 becomes 0.
                getsujiGenzeimaeKojoZan = shainInfo.SpecialKojoGaku - gengakugokei

                If getsujiGenzeimaeKojoZan < 0 Then
                    getsujiGenzeimaeKojoZan = 0
                End If

                item.GetsujiGenzeimaeKojoZan = getsujiGenzeimaeKojoZan

                ' The deduction row for ID_TOKUBETSU_CHOSHU carries the amount to reduce; it is
                ' used without a Nothing check.
                row_kojoX = (From k In kyuyoKojoData Where k.KaishaID.Equals(calcHt.KaishaID) _
                             And k.ShainID.Equals(calcHt.ShainID) _
                             And k.UpdYmd.Equals(calcHt.UpdYmd) _
                             And k.UpdKaisu.Equals(calcHt.UpdKaisu) _
                             And k.KojoID.Equals(NkyKojoData.ID_TOKUBETSU_CHOSHU)).FirstOrDefault

                ' The value before reduction is saved on the payslip row; the deduction row's
                ' value is overwritten at the end.
                item.GetsujiGenzeimaeShotokuzei = NullReplace.NDec(row_kojoX("KoumokuSetteichi"))

                ' No reduction applies when KoumokuSetteichiKbn is True or the payslip's Shikyubi
                ' lies outside the fixed date window in this condition.
                If NullReplace.NBool(row_kojoX("KoumokuSetteichiKbn")) = True OrElse (#6/1/2024# > item.Shikyubi OrElse item.Shikyubi > #12/31/2024#) Then
                    getsujiGenzeiGokei = 0
                Else
                    ' The reduction cannot exceed the remaining allowance, e.g. setting 10000
                    ' against 8000 gives 8000, setting 5000 gives 5000.
                    getsujiGenzeiGokei = System.Math.Min(NullReplace.NDec(row_kojoX("KoumokuSetteichi")), getsujiGenzeimaeKojoZan)
                End If

                item.GetsujiGenzeiGaku = getsujiGenzeiGokei

                ' Left-over allowance after this payment, e.g. 8000 - 5000 = 3000, floored at 0.
                getsujiGenzeiZanGaku = getsujiGenzeimaeKojoZan - getsujiGenzeiGokei
                If getsujiGenzeiZanGaku < 0 Then
                    getsujiGenzeiZanGaku = 0
                End If

                item.GetsujiGenzeiZan = getsujiGenzeiZanGaku

                ' The deduction value is lowered by the reduction, e.g. 10000 - 8000 = 2000; with
                ' no reduction it is written back unchanged.
                row_kojoX("KoumokuSetteichi") = item.GetsujiGenzeimaeShotokuzei - getsujiGenzeiGokei
            End If
        Next

    End Sub
#End Region

#Region "控除額設定値端数処理"

    '2016/01/21 ADD START 
    Private Function GetKoumokuSetteichi(ByVal hasuShoriKubun As String _
                                 , ByVal basicHasuShoriKubun As String _
                                 , ByVal komokuSetteichi As Decimal) As Decimal
        ' Stays 0 when the resolved rounding code is not "0", "1" or "2".
        Dim setteichi As Decimal = 0
        ' The item's code and the basic code are resolved into one code by GetHasuShoriKbn.
        Dim hasuShori = GetHasuShoriKbn(hasuShoriKubun, basicHasuShoriKubun)
        Select Case hasuShori
            Case "0"
                '四捨五入
                If komokuSetteichi < 0 Then
                    ' A 0.0000009 nudge away from zero is applied before rounding to six places,
                    ' e.g. 1.2345671 becomes 1.2345680 and rounds to 1.234568, where unnudged it
                    ' would give 1.234567.
                    Dim komokuSetteichiTmp = komokuSetteichi - 0.0000009D
                    setteichi = System.Math.Round(komokuSetteichiTmp, 6, System.MidpointRounding.AwayFromZero)
                Else
                    Dim komokuSetteichiTmp = komokuSetteichi + 0.0000009D
                    setteichi = System.Math.Round(komokuSetteichiTmp, 6, System.MidpointRounding.AwayFromZero)
                End If
            ' Code "1" applies the same nudge and then passes the value to Math.RoundDown with 6
            ' digits.
            Case "1"
                '切捨て
                If komokuSetteichi < 0 Then
                    Dim komokuSetteichiTmp = komokuSetteichi - 0.0000009D
                    setteichi = Math.RoundDown(komokuSetteichiTmp, 6)
                Else
                    Dim komokuSetteichiTmp = komokuSetteichi + 0.0000009D
                    setteichi = Math.RoundDown(komokuSetteichiTmp, 6)
                End If
            ' Code "2" calls Math.RoundDown with 6 digits without any nudge; both sign branches
            ' are identical.
            Case "2"
                '端数処理
                If komokuSetteichi < 0 Then
                    setteichi = Math.RoundDown(komokuSetteichi, 6)
                Else
                    setteichi = Math.RoundDown(komokuSetteichi, 6)
                End If
        End Select

        ' The result keeps up to six decimal places for the later tax-amount step.
        Return setteichi
    End Function

    ''' <summary>
    ''' Rounds a taxable amount to a whole number by the resolved rounding code; any other code
    ''' returns 0.
    ''' </summary>
    Private Function GetKomokuKazei(ByVal hasuShoriKubun As String _
                                 , ByVal basicHasuShoriKubun As String _
                                 , ByVal komokuKazei As Decimal) As Decimal
        Dim kazei As Decimal = 0
        Dim hasuShori = GetHasuShoriKbn(hasuShoriKubun, basicHasuShoriKubun)
        Select Case hasuShori
            ' Code "0" rounds halves away from zero, e.g. 2.5 gives 3 and -2.5 gives -3.
            Case "0"
                '四捨五入
                kazei = System.Math.Round(komokuKazei, System.MidpointRounding.AwayFromZero)
            ' Codes "1" and "2" pass the value with 0 digits to Math.RoundDown and Math.RoundUp.
            Case "1"
                '切捨て
                kazei = Math.RoundDown(komokuKazei, 0)
            Case "2"
                '端数処理
                kazei = Math.RoundUp(komokuKazei, 0)
        End Select

        Return kazei
    End Function
    '2016/01/21 ADD END 

#End Region

#Region "支給日期間チェック"

    ''' <summary>
    ''' 支給日期間チェック
    ''' </summary>
    ''' <param name="shikyubi">支給日</param>
    ''' <param name="calcShikyubi">計算年月</param>
    ''' <returns>Boolean 期間内:true 期間外false</returns>
    Private Function IsShikyubiRange(ByVal shikyubi As Date, ByVal calcShikyubi As Date) As Boolean
        ' True when shikyubi falls from January 1 of calcShikyubi's year through the day before
        ' calcShikyubi, e.g. a calculation date of the 25th ends the window on the 24th; AddDays
        ' keeps the time part, and a calcShikyubi on January 1 leaves no day that passes.
        If DateSerial(calcShikyubi.Year, 1, 1) > shikyubi OrElse shikyubi > calcShikyubi.AddDays(-1) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 2月支払日チェック
    ''' </summary>
    ''' <param name="month">支給月</param>
    ''' <param name="day">支給日</param>
    ''' <returns>Boolean 期間内:true 期間外false</returns>
    Private Function IsFebruaryShiharaibi(ByVal month As Integer, ByVal day As Integer) As Boolean
        ' Only the month and day numbers are checked, so any February day from 1 to 29 passes
        ' regardless of year.
        Dim ret As Boolean = False

        If (month = 2) AndAlso (1 <= day AndAlso day <= 29) Then
            ret = True
        End If

        Return ret
    End Function

#End Region

#End Region

#End Region

End Class

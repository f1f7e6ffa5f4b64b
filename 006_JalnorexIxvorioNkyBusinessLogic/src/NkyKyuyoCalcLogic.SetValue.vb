' Computes per-employee leave-related values for the payroll calculation and writes them into
' employee rows or into attendance item rows whose item class is "6". The carry-over method walks
' each employee through ForEachKyuyoCalcShain and reads earlier attendance rows for attribute
' codes "005" and "006". It combines them into a day count, caps it by the flag-selected limit and
' by maeKaiNum, and stores it on the employee row. The other three methods pass a row filter, the
' regKanma date-range test and a per-row action to ResetTextValueKyuyoCalcKintaiKomoku, then write
' a bounded value back through SetValueKyuyoCalcKintaiKomokuSetteichi.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData

Partial Public Class NkyKyuyoCalcLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' Sets YuukyuKurikoshiNissu on each employee row visited by ForEachKyuyoCalcShain, taking day
    ''' counts from maeKaikeikiKintaiAllTable and kintaiCalcTable.
    ''' </summary>
    Private Sub SetValueYuukyuKurikoshiNissu(ByVal kintaiCalc As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow, ByVal maeKaikeikiKintaiAllTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, ByVal kintaiCalcTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                      ByVal kyuyoCalcTable As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal maeKaiNum As Integer, ByVal bunkatsuNum As Integer, ByVal yuukyuFuyoFlg As Integer, ByVal yuukyuFuyoGendoNissu As Integer, ByVal yuukyuMinusFlg As Integer)

        ' Declared outside the lambda, so one variable serves every employee iteration and holds
        ' whatever the branches below last assigned.
        Dim kirisateNissu As Decimal

        ForEachKyuyoCalcShain(
            kyuyoCalcTable,
            Sub(o)
                ' Matches the row with the same KanriID and Kai whose Tsuki is one lower than the
                ' current row's, e.g. current Tsuki 5 picks Tsuki 4; FirstOrDefault gives Nothing
                ' when no such row exists.
                Dim maeKaiKintai As DataRow = (From r In maeKaikeikiKintaiAllTable _
                                               Where (o.kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                               o.kyuyoCalc.Tsuki = r.Field(Of Integer)("Tsuki") + 1 AndAlso
                                               o.kyuyoCalc.Kai = r.Field(Of Integer)("Kai") AndAlso
                                               "6" = NullReplace.NStr(r("KoumokuKbn")) AndAlso
                                               "005" = NullReplace.NStr(r("KoumokuZokuseiCode")))).FirstOrDefault

                ' Same lookup as above but for attribute code "006"; the two values feed different
                ' terms of the sum.
                Dim maeKaiKyuka As DataRow = (From r In maeKaikeikiKintaiAllTable _
                                   Where (o.kyuyoCalc.KanriID = r.Field(Of Integer)("KanriID") AndAlso
                                   o.kyuyoCalc.Tsuki = r.Field(Of Integer)("Tsuki") + 1 AndAlso
                                   o.kyuyoCalc.Kai = r.Field(Of Integer)("Kai") AndAlso
                                   "6" = NullReplace.NStr(r("KoumokuKbn")) AndAlso
                                   "006" = NullReplace.NStr(r("KoumokuZokuseiCode")))).FirstOrDefault

                Dim colKanriID As Integer = o.shain.ZennenKanriID

                ' Reads the Tsuki 12, Kai 1 row of the employee's ZennenKanriID and joins it to
                ' kyuyoCalcTable through a "KanriID-Tsuki-Kai" string key; the extra Where limits
                ' it to the current employee's KanriID and Tsuki, and an empty result gives 0
                ' through FirstOrDefault.
                Dim zennenYuukyuKiboNissuu As Decimal = (From _
                                                         c In kintaiCalcTable _
                                                         Where (colKanriID = c.Field(Of Integer)("KanriID") AndAlso
                                                         12 = c.Field(Of Integer)("Tsuki") AndAlso
                                                         1 = c.Field(Of Integer)("Kai") AndAlso
                                                         "6" = NullReplace.NStr(c("KoumokuKbn")) AndAlso
                                                         "005" = NullReplace.NStr(c("KoumokuZokuseiCode"))) _
                                                         Join kyuyo In kyuyoCalcTable.AsEnumerable On NullReplace.NStr(c("KanriID")) & "-" & NullReplace.NStr(c("Tsuki")) & "-" & NullReplace.NStr(c("Kai")) Equals kyuyo.KanriID & "-" & kyuyo.Tsuki & "-" & kyuyo.Kai _
                                                         Where (o.colKanriID = kyuyo.KanriID AndAlso
                                                         o.colTsuki = kyuyo.Tsuki AndAlso
                                                         o.colTsuki = 1) _
                                                         Select NullReplace.NDec(c("KoumokuSetteichi"))).FirstOrDefault

                Dim zennenYuukyuMiriyouNissuu As Decimal = (From _
                                                            c In kintaiCalcTable _
                                                            Where (colKanriID = c.Field(Of Integer)("KanriID") AndAlso
                                                            12 = c.Field(Of Integer)("Tsuki") AndAlso
                                                            1 = c.Field(Of Integer)("Kai") AndAlso
                                                            "6" = NullReplace.NStr(c("KoumokuKbn")) AndAlso
                                                            "006" = NullReplace.NStr(c("KoumokuZokuseiCode"))) _
                                                            Join kyuyo In kyuyoCalcTable.AsEnumerable On NullReplace.NStr(c("KanriID")) & "-" & NullReplace.NStr(c("Tsuki")) & "-" & NullReplace.NStr(c("Kai")) Equals kyuyo.KanriID & "-" & kyuyo.Tsuki & "-" & kyuyo.Kai _
                                                            Where (o.colKanriID = kyuyo.KanriID AndAlso
                                                            o.colTsuki = kyuyo.Tsuki AndAlso
                                                            o.colTsuki = 1) _
                                                            Select NullReplace.NDec(c("KoumokuSetteichi"))).FirstOrDefault


                ' A missing previous row counts as 0 days rather than failing.
                Dim maeKaiYuukyuKiboNissuu As Decimal = If(maeKaiKintai Is Nothing, 0D, NullReplace.NDec(maeKaiKintai("KoumokuSetteichi")))
                Dim maeKaiYuukyuMiriyouNissuu As Decimal = If(maeKaiKyuka Is Nothing, 0D, NullReplace.NDec(maeKaiKyuka("KoumokuSetteichi")))

                ' When YuukyuFuyoKbn is false the result is 0 and neither cap below runs.
                If Not o.shain.YuukyuFuyoKbn Then
                    kirisateNissu = 0
                Else
                    ' "005" values are added as they are, while "006" values are each divided by
                    ' bunkatsuNum and rounded up; bunkatsuNum 0 drops those terms to avoid
                    ' division by zero. Example: "005" 3, "006" 5, bunkatsuNum 2 gives 3 +
                    ' Ceiling(2.5) = 6.
                    Dim yuukyuKurikoshiNissu As Decimal = zennenYuukyuKiboNissuu + maeKaiYuukyuKiboNissuu + If(bunkatsuNum = 0, 0D, (System.Math.Ceiling(zennenYuukyuMiriyouNissuu / bunkatsuNum) + System.Math.Ceiling(maeKaiYuukyuMiriyouNissuu / bunkatsuNum)))

                    ' Negative totals are only kept when YuukyuMinusKbn allows them.
                    If Not o.shain.YuukyuMinusKbn AndAlso yuukyuKurikoshiNissu < 0 Then
                        kirisateNissu = 0
                    Else
                        ' 1 caps at the employee's own YuukyuFuyoGendoNissuKei, 2 applies no cap,
                        ' 3 caps at the yuukyuFuyoGendoNissu argument.
                        Select Case yuukyuFuyoFlg
                            Case 1
                                kirisateNissu = If(yuukyuKurikoshiNissu <= o.shain.YuukyuFuyoGendoNissuKei, yuukyuKurikoshiNissu, o.shain.YuukyuFuyoGendoNissuKei)
                            Case 2
                                kirisateNissu = yuukyuKurikoshiNissu
                            Case 3
                                kirisateNissu = If(yuukyuKurikoshiNissu <= yuukyuFuyoGendoNissu, yuukyuKurikoshiNissu, yuukyuFuyoGendoNissu)
                        End Select
                    End If

                    ' maeKaiNum 0 disables this cap, and negative results skip it. Otherwise
                    ' ZenkaiYuukyuFuyoNissu plus the carry-over may not exceed maeKaiNum: with
                    ' maeKaiNum 40, ZenkaiYuukyuFuyoNissu 30 and 15 carried, 45 exceeds 40 so 10
                    ' is kept; with ZenkaiYuukyuFuyoNissu at 40 or above it becomes 0.
                    If 0 <= kirisateNissu AndAlso 0 <> maeKaiNum Then
                        If (o.shain.ZenkaiYuukyuFuyoNissu + kirisateNissu) > maeKaiNum Then
                            If o.shain.ZenkaiYuukyuFuyoNissu < maeKaiNum Then
                                kirisateNissu = CDec(maeKaiNum - o.shain.ZenkaiYuukyuFuyoNissu)
                            Else
                                kirisateNissu = 0
                            End If
                        End If
                    End If
                End If

                o.shain.BeginEdit()
                ' The Decimal result goes through NullReplace.NInt because the column is set as
                ' Integer; BeginEdit and EndEdit wrap the change as one row edit.
                o.shain.SetField(Of Integer)("YuukyuKurikoshiNissu", NullReplace.NInt(kirisateNissu))
                o.shain.EndEdit()
            End Sub)

    End Sub

    ''' <summary>
    ''' Caps the "023" attendance item of rows passing the regKanma range test at the employee's
    ''' KanmaKinmuNissuHantei.
    ''' </summary>
    Private Sub SetValueKinmuGaisanbi(ByVal regKanma As String, ByVal kintaiCalcTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                ByVal kyuyoCalcTable As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal shain As M_NkyShainInfoRow)
        ' Taken from the shain argument, not from each visited row's employee, so one limit
        ' applies to every row processed by this call.
        Dim maxKanma As Integer = shain.KanmaKinmuNissuHantei

        MyBase.ResetTextValueKyuyoCalcKintaiKomoku(
            kintaiCalcTable,
            kyuyoCalcTable,
            Function(v) v.KoumokuKbn = "6" AndAlso v.KoumokuZokuseiCode = "023",
            Function(r) IsTekiyoRange(regKanma, r.StartYmd, r.EndYmd),
            Sub(c)
                Dim shinKanma As Decimal = 0
                Dim kanmaSettei As Decimal = NullReplace.NDec(c.kintaiCalc("KoumokuSetteichi"))

                ' A limit of 0 means no cap; e.g. setting 25 with limit 20 stores 20, and with
                ' limit 0 stores 25.
                If kanmaSettei <= maxKanma OrElse maxKanma = 0 Then
                    shinKanma = kanmaSettei
                Else
                    shinKanma = maxKanma
                End If
                SetValueKyuyoCalcKintaiKomokuSetteichi(c.kintaiCalc, shinKanma)
            End Sub)
    End Sub

    ''' <summary>
    ''' Recomputes the "001" attendance item of in-range rows from the employee's time-based leave
    ''' settings and the daily unit price regBaseKyuyoTankaDay.
    ''' </summary>
    Private Sub SetValueJikangaisan(ByVal regKanma As String, ByVal kintaiTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                ByVal kyuyoCalcTable As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal regBaseKyuyoTankaDay As Integer, ByVal shain As M_NkyShainInfoRow)
        ResetTextValueKyuyoCalcKintaiKomoku(
            kintaiTable,
            kyuyoCalcTable,
            Function(v) v.KoumokuKbn = "6" AndAlso v.KoumokuZokuseiCode = "001",
            Function(r) IsTekiyoRange(regKanma, r.StartYmd, r.EndYmd),
            Sub(c)
                ' Reads the current "001" value of the same KanriID, Tsuki and Kai from
                ' kintaiTable before it is overwritten; no match gives 0.
                Dim gesshuYuukyu As Decimal = (From r In kintaiTable Where c.colKanriID = r.Field(Of Integer)("KanriID") _
                       AndAlso c.colTsuki = r.Field(Of Integer)("Tsuki") AndAlso c.colKai = r.Field(Of Integer)("Kai") _
                       AndAlso "6" = NullReplace.NStr(r("KoumokuKbn")) _
                       AndAlso "001" = NullReplace.NStr(r("KoumokuZokuseiCode"))) _
                       .Select(Function(r) NullReplace.NDec(r("KoumokuSetteichi"))).FirstOrDefault

                Dim jikangaisan As Decimal = 0

                ' Without JikanYuukyuFuyoKbn, or with a negative current value, the item is set to
                ' 0.
                If c.shain.JikanYuukyuFuyoKbn AndAlso gesshuYuukyu >= 0 Then
                    Dim yuukyuSakiHairuNissu As Decimal = System.Math.Min(c.shain.JikanYuukyuFuyoNissu, gesshuYuukyu) '月の上限と月の残日数の比較
                    ' The days used are the smaller of JikanYuukyuFuyoNissu and the current value;
                    ' 0.9 is added before RoundDown to 0 digits, e.g. price 8 and 2.5 days give
                    ' 20.9 before rounding.
                    jikangaisan = Framework.Library.Math.RoundDown(regBaseKyuyoTankaDay * yuukyuSakiHairuNissu + 0.9D, 0)
                Else
                    jikangaisan = 0
                End If

                SetValueKyuyoCalcKintaiKomokuSetteichi(c.kintaiCalc, jikangaisan)
            End Sub)
    End Sub

    ''' <summary>
    ''' Clamps the "023" attendance item of in-range rows between 0 and the visited employee's
    ''' ShounenKinmuJikan; it selects the same rows as SetValueKinmuGaisanbi.
    ''' </summary>
    Private Sub SetValueJigannai(ByVal regKanma As String, ByVal kintaiCalcTable As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, ByVal kyuyoCalcTable As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, ByVal shain As M_NkyShainInfoRow)
        ResetTextValueKyuyoCalcKintaiKomoku(
            kintaiCalcTable,
            kyuyoCalcTable,
            Function(v) v.KoumokuKbn = "6" AndAlso v.KoumokuZokuseiCode = "023",
            Function(r) IsTekiyoRange(regKanma, r.StartYmd, r.EndYmd),
            Sub(c)
                Dim shinKanma As Decimal = 0
                Dim kanmaSettei As Decimal = NullReplace.NDec(c.kintaiCalc("KoumokuSetteichi"))

                ' Example: limit 8 turns 10 into 8 and -2 into 0; the lower bound of 0 only
                ' applies on the in-limit path.
                If kanmaSettei <= c.shain.ShounenKinmuJikan Then
                    shinKanma = System.Math.Max(kanmaSettei, 0)
                Else
                    shinKanma = c.shain.ShounenKinmuJikan
                End If

                SetValueKyuyoCalcKintaiKomokuSetteichi(c.kintaiCalc, shinKanma)
            End Sub)
    End Sub

End Class

' Nested helper classes of the payroll calculation logic that keep per-calculation state in public
' fields and supply row predicates and row-building steps. TankaKeisanContext derives a unit price
' from hour, denominator and target-amount columns, rounds it by master settings, multiplies it by
' a premium rate and appends a detail row. Its SetTankaKoumokuSetteichi separately rounds a work
' value back into a price row. The filter and context classes decide which rows match on month,
' round, management ID, item keys and validity range, and the uchiwake contexts compute setting
' values and taxable amounts. Every method reads Owner, KijunYmd and, where used, the data tables
' from fields it never assigns, so callers must fill those fields first.
Option Strict Off
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "給与計算ロジック処理内部クラス"
    ''' <summary>
    ''' 単価計算の処理クラス
    ''' </summary>
    Partial Friend Class TankaKeisanContext
        ''' <summary>
        ''' Divisor applied together with ShoteiRodou when the row falls in BunboTaishoData; reset
        ''' to 1 on each AddMeisaiTanka call, then overwritten from the labour row when one exists.
        ''' </summary>
        Public BunboKeisu As Decimal
        Public HasuShoriTanni As Integer
        Public ShoteiTaishoData As DataTable
        Public KeisanFlg As Boolean
        Public TankaTaishoIgai As Decimal
        Public TankaTaisho As Decimal
        Public Tanka As Decimal
        Public BunboTaishoData As DataTable
        Public ShoteiRodou As Decimal
        Public RoundedKoumokuSetteichi As Object
        Public ShikyuSentakuKbn As String
        Public ShikyuGaku As Decimal
        Public HasuShoriKeisu As Decimal
        Public KijunYmd As String
        Public WarimashiRitsu As Decimal
        Public MeisaiTankaData As NkyKyuyoMeisaiTankaData
        ''' <summary>
        ''' Holds only the most recently created detail row, because each AddMeisaiTanka call
        ''' replaces it.
        ''' </summary>
        Public MeisaiTankaRow As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>
        ''' 単価を計算して明細単価に追加する
        ''' </summary>
        Public Sub AddMeisaiTanka(r As TankaKeisanSource(Of DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyShainInfoData.M_NkyShainInfoRow), NkyShainInfoData.M_NkyShainInfoRow, IEnumerable(Of DataRow), DataRow))
            ' Every per-call field is reset first so values from the previous source row never
            ' leak into this one; HasuShoriTanni is the exception and keeps its old value.
            ShoteiRodou = 0D
            BunboKeisu = 1D
            ShikyuGaku = 0D
            Tanka = 0D
            ShikyuSentakuKbn = String.Empty
            WarimashiRitsu = 0D
            KeisanFlg = True
            TankaTaisho = 0D
            TankaTaishoIgai = 0D
            HasuShoriKeisu = 0D
            If r.rodo IsNot Nothing Then
                ShoteiRodou = NullReplace.NDec(r.rodo("ShoteiRodouKbn"))
                BunboKeisu = NullReplace.NDec(r.rodo("BunboKeisu"))
            End If
            If r.mTanka IsNot Nothing Then
                ShikyuSentakuKbn = NullReplace.NStr(r.mTanka("ShikyuSentakuKbn"))
                WarimashiRitsu = NullReplace.NDec(r.mTanka("WarimashiRitsu"))
                ' The raw column value is compared, so only the string "0" picks the overtime
                ' (Zangyou) columns and "1" picks the Fushurou columns; any other value leaves
                ' both target amounts at 0.
                If "0".Equals(r.mTanka("ShikyuSentakuKbn")) Then
                    If r.yakushoku IsNot Nothing Then
                        ' A DBNull flag counts as True, and a missing yakushoku row keeps the True
                        ' default, so the calculation is suppressed only by an explicit False.
                        KeisanFlg = r.yakushoku("ZangyouKeisanFlg") Is DBNull.Value OrElse NullReplace.NBool(r.yakushoku("ZangyouKeisanFlg"))
                    End If
                    If r.kihonkyu IsNot Nothing Then
                        TankaTaisho = NullReplace.NDec(r.kihonkyu("ZangyouTankaTaisho"))
                    End If
                    If r.kihonkyuIgai IsNot Nothing Then
                        TankaTaishoIgai = NullReplace.NDec(r.kihonkyuIgai("ZangyouTankaTaisho"))
                    End If
                ElseIf "1".Equals(r.mTanka("ShikyuSentakuKbn")) Then
                    If r.yakushoku IsNot Nothing Then
                        KeisanFlg = r.yakushoku("FushurouKeisanFlg") Is DBNull.Value OrElse NullReplace.NBool(r.yakushoku("FushurouKeisanFlg"))
                    End If
                    If r.kihonkyu IsNot Nothing Then
                        TankaTaisho = NullReplace.NDec(r.kihonkyu("FushurouTankaTaisho"))
                    End If
                    If r.kihonkyuIgai IsNot Nothing Then
                        TankaTaishoIgai = NullReplace.NDec(r.kihonkyuIgai("FushurouTankaTaisho"))
                    End If
                End If
            End If
            ' Uses the normalized ShikyuSentakuKbn, so a master row with any other selection, or
            ' no master row, yields a price of 0.
            If "0".Equals(ShikyuSentakuKbn) OrElse "1".Equals(ShikyuSentakuKbn) Then
                If Not KeisanFlg Then
                    Tanka = 0D
                ElseIf Owner.ExistsData(BunboTaishoData, NullReplace.NInt(r.tanka("Tsuki")), NullReplace.NInt(r.tanka("Kai")), NullReplace.NInt(r.tanka("KanriID"))) Then
                    ' A zero hour value or zero divisor yields 0 instead of a division-by-zero
                    ' error.
                    If ShoteiRodou = 0D OrElse BunboKeisu = 0D Then
                        Tanka = 0D
                    Else
                        ' Example: TankaTaisho 200000, ShoteiRodou 160, TankaTaishoIgai 16000,
                        ' BunboKeisu 1 gives (32000000 + 16000) / 160 = 200100.
                        Tanka = (TankaTaisho * ShoteiRodou + TankaTaishoIgai) / (ShoteiRodou * BunboKeisu)
                    End If
                ElseIf Owner.ExistsData(ShoteiTaishoData, NullReplace.NInt(r.tanka("Tsuki")), NullReplace.NInt(r.tanka("Kai")), NullReplace.NInt(r.tanka("KanriID"))) Then
                    If ShoteiRodou = 0D Then
                        Tanka = 0D
                    Else
                        Tanka = (TankaTaisho * ShoteiRodou + TankaTaishoIgai) / ShoteiRodou
                    End If
                ElseIf ShoteiRodou = 0D Then
                    Tanka = 0D
                Else
                    ' Default formula when the key is in neither table, e.g. (200000 + 16000) /
                    ' 160 = 1350.
                    Tanka = (TankaTaisho + TankaTaishoIgai) / ShoteiRodou
                End If
            Else
                Tanka = 0D
            End If
            ' A rounding kind of "3" leaves the price unrounded; otherwise the MaeTanka rounding
            ' settings apply.
            If r.mTanka IsNot Nothing AndAlso Not "3".Equals(r.mTanka("MaeTankaHasuShoriKbn")) Then
                ' Unit "0", "1" or "2" keeps 0, 1 or 2 decimals, with the matching scale factor 1,
                ' 10 or 100; an unknown unit leaves the factor at 0 and skips rounding.
                Select Case NullReplace.NStr(r.mTanka("MaeTankaHasuShoriTanni"))
                    Case "0"
                        HasuShoriTanni = 0
                        HasuShoriKeisu = 1D
                    Case "1"
                        HasuShoriTanni = 1
                        HasuShoriKeisu = 10D
                    Case "2"
                        HasuShoriTanni = 2
                        HasuShoriKeisu = 100D
                End Select
                If HasuShoriKeisu <> 0D Then
                    ' Kind "0" rounds half away from zero, "1" truncates toward negative infinity
                    ' and "2" rounds up. Example with unit "1" and 1350.456: "0" gives 1350.5, "1"
                    ' gives floor(13504.56) / 10 = 1350.4, "2" gives 1350.5.
                    Select Case NullReplace.NStr(r.mTanka("MaeTankaHasuShoriKbn"))
                        Case "0"
                            Tanka = Math.Round(Tanka, HasuShoriTanni, MidpointRounding.AwayFromZero)
                        Case "1"
                            Tanka = Math.Floor(Tanka * HasuShoriKeisu) / HasuShoriKeisu
                        Case "2"
                            Tanka = Math.Ceiling(Tanka * HasuShoriKeisu) / HasuShoriKeisu
                    End Select
                End If
            End If
            ' Payment amount is the rounded price times the premium rate, e.g. 1350.4 × 1.25 =
            ' 1688.0; it is 0 when there is no master row.
            ShikyuGaku = Tanka * WarimashiRitsu
            MeisaiTankaRow = MeisaiTankaData.T_NkyKyuyoMeisaiTanka.NewT_NkyKyuyoMeisaiTankaRow()
            ' Key columns are copied unchanged from the price source row, so the detail row
            ' carries the same month, round and management ID that the table lookups used.
            MeisaiTankaRow.NTsuki = r.tanka("Tsuki")
            MeisaiTankaRow.NKai = r.tanka("Kai")
            MeisaiTankaRow.NKanriID = r.tanka("KanriID")
            MeisaiTankaRow.NKoyouKbnID = r.tanka("KoyouKbnID")
            MeisaiTankaRow.NKoumokuLayoutID = r.tanka("KoumokuLayoutID")
            MeisaiTankaRow.NKoumokuSetteichi = Owner.RoundDecimalColumn(ShikyuGaku, 12, 4)
            ' A row is added on every call, including when the price is 0.
            MeisaiTankaData.T_NkyKyuyoMeisaiTanka.AddT_NkyKyuyoMeisaiTankaRow(MeisaiTankaRow)
        End Sub

        ''' <summary>
        ''' This and the other IsTekiyo functions give the same validity check for different row
        ''' types, passing the row's StartYmd and EndYmd strings with KijunYmd to
        ''' Owner.IsTekiyoRange.
        ''' </summary>
        Public Function IsTekiyoTanka(r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        Public Function IsTekiyoShainInfo(r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        Public Function IsTekiyoData(r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        ''' <summary>
        ''' 単価の端数処理を行い項目設定値に設定する
        ''' </summary>
        Public Sub SetTankaKoumokuSetteichi(r As TankaSetteiSource(Of DataRow, DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow, IEnumerable(Of DataRow), DataRow))
            ' Starts as DBNull, so a missing master row or an unrecognized unit or kind writes
            ' DBNull, after RoundDecimalColumn, into the price row.
            RoundedKoumokuSetteichi = DBNull.Value
            HasuShoriKeisu = 0D
            If r.mTanka IsNot Nothing Then
                ' Uses the Tanka rounding columns instead of the MaeTanka columns that
                ' AddMeisaiTanka uses, but shares the same HasuShoriTanni and HasuShoriKeisu
                ' fields; the factor is reset here so an earlier call cannot enable rounding.
                Select Case NullReplace.NStr(r.mTanka("TankaHasuShoriTanni"))
                    Case "0"
                        HasuShoriTanni = 0
                        HasuShoriKeisu = 1D
                    Case "1"
                        HasuShoriTanni = 1
                        HasuShoriKeisu = 10D
                    Case "2"
                        HasuShoriTanni = 2
                        HasuShoriKeisu = 100D
                End Select
                If HasuShoriKeisu <> 0D Then
                    Select Case NullReplace.NStr(r.mTanka("TankaHasuShoriKbn"))
                        Case "0"
                            ' Rounds the work row's setting value, with null read through NDec, to
                            ' the unit's decimal places, half away from zero.
                            RoundedKoumokuSetteichi = Math.Round(NullReplace.NDec(r.work("KoumokuSetteichi")), HasuShoriTanni, MidpointRounding.AwayFromZero)
                        Case "1"
                            RoundedKoumokuSetteichi = Math.Floor(NullReplace.NDec(r.work("KoumokuSetteichi")) * HasuShoriKeisu) / HasuShoriKeisu
                        Case "2"
                            RoundedKoumokuSetteichi = Math.Ceiling(NullReplace.NDec(r.work("KoumokuSetteichi")) * HasuShoriKeisu) / HasuShoriKeisu
                    End Select
                End If
            End If
            ' Writes the result into the price row passed in, overwriting its existing
            ' KoumokuSetteichi.
            r.tanka("KoumokuSetteichi") = Owner.RoundDecimalColumn(RoundedKoumokuSetteichi, 11, 3)
        End Sub

        Public Function IsTekiyoSetteiTanka(r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        Public Function IsTekiyoSetteiData(r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

    ''' <summary>
    ''' 月・回・管理IDの一致判定クラス
    ''' </summary>
    Friend Class KintaiKeyFilter
        Public Kai As Integer
        Public KanriID As Integer
        Public Tsuki As Integer

        ''' <summary>
        ''' Matches when all three keys are equal after NInt normalization of the row values;
        ''' callers set Tsuki, Kai and KanriID before filtering.
        ''' </summary>
        Public Function IsSameKey(r As DataRow) As Boolean
            If NullReplace.NInt(r("Tsuki")) <> Tsuki OrElse NullReplace.NInt(r("Kai")) <> Kai OrElse NullReplace.NInt(r("KanriID")) <> KanriID Then
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' 内訳の対象判定クラス
    ''' </summary>
    Friend Class UchiwakeKoumokuFilter
        Public KoumokuKbn As String
        Public KoyouKbnIDList As List(Of Integer)
        Public KijunYmd As String
        Public Owner As NkyKyuyoCalcLogic

        Public Function IsTaishoUchiwake(uchiwake As DataRow) As Boolean
            ' A row qualifies only if its item kind matches, its formula ID is 1, it is valid on
            ' KijunYmd, its employment kind is in KoyouKbnIDList, and it has a fixed value or a
            ' parameter item ID. OrElse short-circuits, so the list is read only after the earlier
            ' checks pass.
            If NullReplace.NStr(uchiwake("KoumokuKbn")) <> KoumokuKbn OrElse NullReplace.NInt(uchiwake("KeisanShikiID")) <> 1 OrElse Not Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(uchiwake("StartYmd")), NullReplace.NStr(uchiwake("EndYmd"))) OrElse Not KoyouKbnIDList.Contains(NullReplace.NInt(uchiwake("KoyouKbnID"))) OrElse (uchiwake("ParameterKoteichi") Is DBNull.Value AndAlso uchiwake("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' 内訳の集計処理クラス
    ''' </summary>
    Friend Class UchiwakeGroupContext
        Public UchiwakeData As CNkyKyuyoCalcUchiwakeData
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoyouKbnID As Integer
        Public KijunYmd As String
        Public Owner As NkyKyuyoCalcLogic

        Public Function IsTaishoKeisan(r As DataRow) As Boolean
            ' Same test as IsTaishoUchiwake without the item-kind and employment-kind conditions.
            If NullReplace.NInt(r("KeisanShikiID")) <> 1 OrElse Not Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) OrElse (r("ParameterKoteichi") Is DBNull.Value AndAlso r("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function

        Public Function IsSameUchiwake(g As UchiwakeMeisaiSource(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow)) As Boolean
            ' Groups by employment kind, item kind and item ID of the uchiwake row; the detail and
            ' judgement rows in the source are not compared.
            If NullReplace.NInt(g.uchiwake("KoyouKbnID")) <> KoyouKbnID OrElse NullReplace.NStr(g.uchiwake("KoumokuKbn")) <> KoumokuKbn OrElse NullReplace.NInt(g.uchiwake("KoumokuID")) <> KoumokuID Then
                Return False
            End If
            Return True
        End Function

        Public Sub AddUchiwakeRow(r As Object())
            ' DataRowCollection.Add maps array elements to columns by position, so the array order
            ' must match the column order of C_NkyKyuyoCalcUchiwake.
            UchiwakeData.C_NkyKyuyoCalcUchiwake.Rows.Add(r)
        End Sub
    End Class

    ''' <summary>
    ''' 内訳の項目設定値の計算クラス
    ''' </summary>
    Partial Friend Class UchiwakeKeisanContext
        Public Hikazei As Decimal
        Public KazeiTaisho As Decimal
        Public KeisanShikiID As Integer
        Public ParameterValue As Decimal
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoumokuSetteichi As Decimal
        Public KoyouKbnID As Integer
        Public HasuShoriParam As String
        Public ResultTable As DataTable
        Public KijunYmd As String
        Public WorkTableA As DataTable
        Public WorkTableB As DataTable
        Public WorkTableC As DataTable
        Public Owner As NkyKyuyoCalcLogic

        Public Sub AddRowToWorkTableC(o As Object())
            WorkTableC.Rows.Add(o)
        End Sub

        Public Sub AddRowToWorkTableB(o As Object())
            WorkTableB.Rows.Add(o)
        End Sub

        Public Sub AddRowToWorkTableA(o As Object())
            WorkTableA.Rows.Add(o)
        End Sub

        Public Function IsTaishoKeisanRow(r As DataRow) As Boolean
            ' Unlike IsTaishoKeisanShiki, the formula ID here must be exactly 1, and the three
            ' item keys must match this context's fields.
            If NullReplace.NInt(r("KoyouKbnID")) <> KoyouKbnID OrElse NullReplace.NStr(r("KoumokuKbn")) <> KoumokuKbn OrElse NullReplace.NInt(r("KoumokuID")) <> KoumokuID OrElse NullReplace.NInt(r("KeisanShikiID")) <> 1 OrElse Not Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Builds a six-value row in positional order: month, round, management ID, item kind, item
        ''' ID, then the attendance setting value adjusted by Owner.GetKoumokuSetteichi using the
        ''' calc row's ShikyuHasuShori and HasuShoriParam. The target table's columns must follow
        ''' this order.
        ''' </summary>
        Public Function CreateKintaiValues(kintai As DataRow, keisan As DataRow) As Object()
            Return New Object() {
                kintai("Tsuki"),
                kintai("Kai"),
                kintai("KanriID"),
                kintai("KoumokuKbn"),
                kintai("KoumokuID"),
                Owner.GetKoumokuSetteichi(NullReplace.NStr(keisan("ShikyuHasuShori")), HasuShoriParam, NullReplace.NDec(kintai("KoumokuSetteichi")))
            }
        End Function

        Public Sub CopyRowToResult(o As DataRow)
            ' ItemArray copies the values by position, so ResultTable needs the same column layout
            ' as the source row's table.
            ResultTable.Rows.Add(o.ItemArray)
        End Sub

        ''' <summary>
        ''' 内訳の項目設定値と課税対象額を計算する
        ''' </summary>
        Public Sub CalcUchiwakeSetteichi(r As UchiwakeParamSource(Of CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow))
            ' Results are reset per call so a row that matches no parameter kind ends with a
            ' parameter value of 0.
            KoumokuSetteichi = 0D
            ParameterValue = 0D
            KazeiTaisho = 0D
            Hikazei = 0D
            ' Parameter kind "0" takes the fixed value; "1" takes the setting value of the
            ' referenced pay parameter row, or 0 when none was found; any other kind leaves 0.
            If "0".Equals(r.keisan("ParameterKbn")) Then
                ParameterValue = NullReplace.NDec(r.keisan("ParameterKoteichi"))
            ElseIf "1".Equals(r.keisan("ParameterKbn")) Then
                ParameterValue = If(r.shikyuParam Is Nothing, 0D, NullReplace.NDec(r.shikyuParam("KoumokuSetteichi")))
            End If
            ' The non-taxable amount is subtracted only when the parameter row's item kind is "2"
            ' and a price row exists.
            If r.shikyuParam IsNot Nothing AndAlso "2".Equals(r.shikyuParam("KoumokuKbn")) Then
                Hikazei = If(r.tanka Is Nothing, 0D, NullReplace.NDec(r.tanka("Hikazei")))
            End If
            ' Branches on this context's KeisanShikiID field, not on the calc row. For formula 1
            ' the parameter is the value itself, e.g. parameter 10000 and non-taxable 3000 give
            ' setting 10000 and taxable 7000.
            If KeisanShikiID = 1 Then
                KoumokuSetteichi = ParameterValue
                KazeiTaisho = KoumokuSetteichi - Hikazei
            Else
                ' Other formulas combine the uchiwake row's current setting value with the
                ' parameter through Owner.CalcByEnzanshiKbn, using the calc row's operator kind.
                ' The taxable amount applies the same operator to the parameter minus the
                ' non-taxable amount.
                KoumokuSetteichi = NullReplace.NDec(Owner.CalcByEnzanshiKbn(NullReplace.NDec(r.uchiwake("KoumokuSetteichi")), ParameterValue, NullReplace.NStr(r.keisan("ParameterEnzanshiKbn"))))
                KazeiTaisho = NullReplace.NDec(Owner.CalcByEnzanshiKbn(NullReplace.NDec(r.uchiwake("KoumokuSetteichi")), ParameterValue - Hikazei, NullReplace.NStr(r.keisan("ParameterEnzanshiKbn"))))
            End If
            ' Both results are written back to the uchiwake row passed in, replacing its earlier
            ' setting value.
            r.uchiwake.NKoumokuSetteichi = Owner.RoundDecimalColumnForP29S7(KoumokuSetteichi)
            r.uchiwake.NKazeiTaisho = Owner.RoundDecimalColumnForP29S7(KazeiTaisho)
        End Sub

        Public Function IsTaishoKeisanShiki(r As DataRow) As Boolean
            ' Matches the formula ID held in this context rather than the fixed 1, and still
            ' requires a fixed value or parameter item ID.
            If NullReplace.NInt(r("KeisanShikiID")) <> KeisanShikiID OrElse Not Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) OrElse (r("ParameterKoteichi") Is DBNull.Value AndAlso r("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function

        Public Function IsTekiyoTanka(r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow) As Boolean
            Return Owner.IsTekiyoRange(KijunYmd, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

#End Region
End Class

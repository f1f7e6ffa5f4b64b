' Nested helper classes of the pay calculation logic, each keeping its inputs (item keys,
' employment class, target year-month `TaishoYm`, processing class, owning logic) in public fields
' and exposing row predicates and row actions. The caller must fill these fields before calling
' the methods. Every period check passes `TaishoYm` and the row's `StartYmd`/`EndYmd` to
' `Owner.IsTekiyoRange`. The calculation members write their results both to the row and to the
' class's amount fields. Those fields therefore keep the values from the last row processed.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "定義"

    ''' <summary>内訳データのキー(雇用区分・項目区分・項目ID)判定</summary>
    Partial Friend Class UchiwakeKeyClosure

        ''' <summary>
        ''' Together these three fields form the key that `IsTargetUchiwake` compares. All three
        ''' must be set before the predicate is used.
        ''' </summary>
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoyouKbnID As Integer

        ''' <summary>内訳データが対象のキーと一致するか判定する</summary>
        Public Function IsTargetUchiwake(ByVal g As UchiwakeTankaItem(Of CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow)) As Boolean
            ' A row matches only when employment class, item division and item ID all equal the
            ' stored key.
            Return NInt(g.uchiwake("KoyouKbnID")) = KoyouKbnID _
                AndAlso NStr(g.uchiwake("KoumokuKbn")) = KoumokuKbn _
                AndAlso NInt(g.uchiwake("KoumokuID")) = KoumokuID
        End Function

    End Class

    ''' <summary>内訳データの課税額設定</summary>
    Friend Class UchiwakeKazeiClosure

        ''' <summary>
        ''' `ShoriKbn` and `Owner` must be set before `SetUchiwakeKazei` runs. `KoumokuSetteichi`
        ''' and `KazeiTaisho` are overwritten on each call.
        ''' </summary>
        Public ShoriKbn As String
        Public KazeiTaisho As Decimal
        Public KoumokuSetteichi As Decimal
        Public TaishoYm As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>内訳データの項目設定値・課税対象額を設定する</summary>
        Public Sub SetUchiwakeKazei(ByVal r As UchiwakeKeisanItem(Of CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeRow, DataRow))
            ' Both amounts use the calculation row's `ShikyuHasuShori` and `ShoriKbn` through
            ' `GetKomokuKazei`. The results are then rounded for a precision-29, scale-7 column
            ' before being written to the breakdown row.
            KoumokuSetteichi = Owner.GetKomokuKazei(NStr(r.keisan("ShikyuHasuShori")), ShoriKbn, NDec(r.uchiwake("KoumokuSetteichi")))
            KazeiTaisho = Owner.GetKomokuKazei(NStr(r.keisan("ShikyuHasuShori")), ShoriKbn, NDec(r.uchiwake("KazeiTaisho")))
            r.uchiwake.NKoumokuSetteichi = Owner.RoundDecimalColumnForP29S7(KoumokuSetteichi)
            r.uchiwake.NKazeiTaisho = Owner.RoundDecimalColumnForP29S7(KazeiTaisho)
        End Sub

        ''' <summary>計算式ID=1かつ適用期間内の計算データか判定する</summary>
        Public Function IsKeisanTarget(ByVal r As DataRow) As Boolean
            ' Only calculation rows with formula ID 1 that fall within the target period qualify.
            Return NInt(r("KeisanShikiID")) = 1 _
                AndAlso Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

    End Class

    ''' <summary>パラメータ設定のある計算データの抽出</summary>
    Friend Class ParameterTargetClosure

        ''' <summary>
        ''' `KoyouKbnIDs` must be a non-null list, because `IsParameterTarget` calls `Contains` on
        ''' it.
        ''' </summary>
        Public KoyouKbnIDs As List(Of Integer)
        Public TaishoYm As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>適用期間内・計算式ID=1・対象雇用区分で、パラメータ設定がある行か判定する</summary>
        Public Function IsParameterTarget(ByVal r As DataRow) As Boolean
            ' A row counts as having a parameter setting when either the fixed value or the
            ' parameter item ID is not `DBNull`. The period is checked first, then the formula ID,
            ' then membership in the employment-class list.
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd"))) _
                AndAlso NInt(r("KeisanShikiID")) = 1 _
                AndAlso KoyouKbnIDs.Contains(NInt(r("KoyouKbnID"))) _
                AndAlso (r("ParameterKoteichi") IsNot DBNull.Value OrElse r("ParameterKoumokuID") IsNot DBNull.Value)
        End Function

        ''' <summary>支給項目が適用期間内か判定する</summary>
        Public Function IsShikyuTekiyo(ByVal g As ShikyuKeisanItem(Of DataRow, DataRow)) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(g.shikyu("StartYmd")), NStr(g.shikyu("EndYmd")))
        End Function

    End Class

    ''' <summary>計算データと判定データの抽出・追加</summary>
    Friend Class CalcHanteiClosure

        ''' <summary>
        ''' `CalcData` is the dataset that `AddCalcRow` appends to. The remaining fields feed the
        ''' predicates.
        ''' </summary>
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoyouKbnID As Integer
        Public CalcData As CNkyKyuyoCalcData
        Public TaishoYm As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>計算式ID=1・適用期間内で、パラメータ設定がある行か判定する</summary>
        Public Function IsParameterTarget(ByVal r As DataRow) As Boolean
            Return NInt(r("KeisanShikiID")) = 1 _
                AndAlso Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd"))) _
                AndAlso (r("ParameterKoteichi") IsNot DBNull.Value OrElse r("ParameterKoumokuID") IsNot DBNull.Value)
        End Function

        ''' <summary>適用期間内か判定する</summary>
        Public Function IsTekiyo(ByVal r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>対象項目で、項目設定値が変更されておらず、計算式決定(0円)等に該当するか判定する</summary>
        Public Function IsCalcTarget(ByVal g As CalcHanteiItem(Of DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Boolean
            ' Besides the key match, the item's setting value must not be flagged as changed
            ' (`KoumokuSetteichiKbn` false). Then either the calculation class is "2", or the
            ' amount is 0 and the item attribute is "001".
            Return NInt(g.cShikyu("KoyouKbnID")) = KoyouKbnID _
                AndAlso NStr(g.cShikyu("KoumokuKbn")) = KoumokuKbn _
                AndAlso NInt(g.cShikyu("KoumokuID")) = KoumokuID _
                AndAlso Not NBool(g.cShikyu("KoumokuSetteichiKbn")) _
                AndAlso ("2".Equals(g.sShikyu("KoumokuKeisanKbn")) _
                         OrElse (NDec(g.sShikyu("Shikyu")) = 0D AndAlso "001".Equals(g.cShikyu("KoumokuZokuseiCode"))))
        End Function

        ''' <summary>計算データに行を追加する</summary>
        Public Sub AddCalcRow(ByVal r As Object())
            ' `Rows.Add` with an object array builds a new row from the values in column order.
            ' The array length and order must therefore match the `C_NkyKyuyoCalc` columns.
            CalcData.C_NkyKyuyoCalc.Rows.Add(r)
        End Sub

    End Class

    ''' <summary>パラメータによる項目設定値・課税対象額の計算</summary>
    Friend Class ParameterCalcClosure

        ''' <summary>
        ''' `CalcParameter` reads `UseKazeiTaisho`, `KeisanShikiID` and `ShoriKbn` as settings. It
        ''' resets and overwrites the four amount fields on every row. The four work tables and
        ''' `ResultDt` only receive rows through the `Add` helpers.
        ''' </summary>
        Public UseKazeiTaisho As Boolean
        Public KazeiTaisho As Decimal
        Public KeisanShikiID As Integer
        Public ParamKoumokuSetteichi As Decimal
        Public KoumokuID As Integer
        Public ParamKazeiTaisho As Decimal
        Public KoumokuKbn As String
        Public KoumokuSetteichi As Decimal
        Public KoyouKbnID As Integer
        Public ShoriKbn As String
        Public ResultDt As DataTable
        Public TaishoYm As String
        Public WorkDt1 As DataTable
        Public WorkDt2 As DataTable
        Public WorkDt3 As DataTable
        Public WorkDt4 As DataTable
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>
        ''' Each of these helpers appends a value array. The values must follow the column layout of
        ''' the target work table.
        ''' </summary>
        Public Sub AddRowToWorkDt3(ByVal o As Object())
            WorkDt3.Rows.Add(o)
        End Sub

        Public Sub AddRowToWorkDt2(ByVal o As Object())
            WorkDt2.Rows.Add(o)
        End Sub

        Public Sub AddRowToWorkDt4(ByVal o As Object())
            WorkDt4.Rows.Add(o)
        End Sub

        Public Sub AddRowToWorkDt1(ByVal o As Object())
            WorkDt1.Rows.Add(o)
        End Sub

        ''' <summary>対象項目で適用期間内か判定する</summary>
        Public Function IsTargetKoumoku(ByVal r As DataRow) As Boolean
            ' Matches the item division and item ID only; employment class is not compared here.
            Return NStr(r("KoumokuKbn")) = KoumokuKbn _
                AndAlso NInt(r("KoumokuID")) = KoumokuID _
                AndAlso Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>社員情報が適用期間内か判定する</summary>
        Public Function IsShainInfoTekiyo(ByVal r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>勤怠データから追加行の値を作成する（有休振替対象の有休項目は0円）</summary>
        Public Function CreateKintaiValues(ByVal g As KintaiShainItem(Of KintaiShikyuItem(Of DataRow, DataRow), IEnumerable(Of NkyShainInfoData.M_NkyShainInfoRow)), ByVal shainInfo As NkyShainInfoData.M_NkyShainInfoRow) As Object()
            ' Builds seven values: month, run, management ID, item division, item ID, the amount,
            ' and a constant 0. The amount is 0 when employee info exists, its `YuukyuFurikaeKbn`
            ' is true, the attendance item division is "1" and the attribute code is "007".
            ' Otherwise the attendance setting value goes through `GetKoumokuSetteichi` with the
            ' pay item's rounding. `AndAlso` evaluates the null test first, so missing `shainInfo`
            ' simply uses the computed amount.
            Return New Object() {g.ign.kintai("Tsuki"), _
                                 g.ign.kintai("Kai"), _
                                 g.ign.kintai("KanriID"), _
                                 g.ign.kintai("KoumokuKbn"), _
                                 g.ign.kintai("KoumokuID"), _
                                 If(shainInfo IsNot Nothing _
                                        AndAlso shainInfo.YuukyuFurikaeKbn _
                                        AndAlso "1".Equals(g.ign.kintai("KoumokuKbn")) _
                                        AndAlso "007".Equals(g.ign.kintai("KoumokuZokuseiCode")), _
                                    0D, _
                                    Owner.GetKoumokuSetteichi(NStr(g.ign.shikyu("ShikyuHasuShori")), ShoriKbn, NDec(g.ign.kintai("KoumokuSetteichi")))), _
                                 0D}
        End Function

        ''' <summary>結果テーブルに行をコピーする</summary>
        Public Sub AddRowToResultDt(ByVal o As DataRow)
            ' Only the values are copied. A row that already belongs to another table cannot be
            ' added directly, so `ResultDt` must share the source row's column layout.
            ResultDt.Rows.Add(o.ItemArray)
        End Sub

        ''' <summary>パラメータ区分に応じて項目設定値・課税対象額を計算する</summary>
        Public Sub CalcParameter(ByVal r As CalcParamItem(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow, IEnumerable(Of DataRow), DataRow))

            ' The resets keep the previous row's amounts from leaking in. A `ParameterKbn` other
            ' than "0" or "1" therefore leaves both parameter amounts at 0.
            KoumokuSetteichi = 0D
            ParamKoumokuSetteichi = 0D
            ParamKazeiTaisho = 0D
            KazeiTaisho = 0D

            ' Fixed value: for example, `ParameterKoteichi` 5000 gives 5000 for both the setting
            ' value and the taxable amount.
            If "0".Equals(r.keisan("ParameterKbn")) Then
                '固定値
                ParamKoumokuSetteichi = NDec(r.keisan("ParameterKoteichi"))
                ParamKazeiTaisho = ParamKoumokuSetteichi
            ElseIf "1".Equals(r.keisan("ParameterKbn")) Then
                '個別パラメータ
                ParamKoumokuSetteichi = If(r.shikyuParam Is Nothing, 0D, NDec(r.shikyuParam("KoumokuSetteichi")))
                If r.shikyuParam Is Nothing Then
                    ParamKazeiTaisho = ParamKoumokuSetteichi
                ElseIf NStr(r.shikyuParam("KoumokuKbn")) = "2" Then
                    ' Item division "2" deducts the unit-price row's non-taxable portion. For
                    ' example, 12000 minus 15000 gives -3000. This is clamped to 0 only when
                    ' `UseKazeiTaisho` is true; otherwise -3000 is kept.
                    ParamKazeiTaisho = ParamKoumokuSetteichi - If(r.tanka Is Nothing, 0D, NDec(r.tanka("Hikazei")))
                    If UseKazeiTaisho AndAlso ParamKazeiTaisho < 0D Then
                        ParamKazeiTaisho = 0D
                    End If
                ElseIf NStr(r.shikyuParam("KoumokuKbn")) = "9" Then
                    ' Item division "9" takes the taxable amount directly from the parameter row
                    ' rather than deriving it from the setting value.
                    ParamKazeiTaisho = NDec(r.shikyuParam("KazeiTaisho"))
                Else
                    ParamKazeiTaisho = ParamKoumokuSetteichi
                End If
            End If

            ' Formula ID 1 replaces the calculated values with the parameter values. Any other ID
            ' combines the existing calculation values with the parameter values, using the
            ' operator class in `ParameterEnzanshiKbn`.
            If KeisanShikiID = 1 Then
                KoumokuSetteichi = ParamKoumokuSetteichi
                KazeiTaisho = ParamKazeiTaisho
            Else
                KoumokuSetteichi = NDec(Owner.CalcByEnzanshiKbn(r.calc.KoumokuSetteichi, ParamKoumokuSetteichi, NStr(r.keisan("ParameterEnzanshiKbn"))))
                ' The taxable base is the row's existing taxable amount when `UseKazeiTaisho` is
                ' true, and otherwise its setting value.
                KazeiTaisho = NDec(Owner.CalcByEnzanshiKbn(If(UseKazeiTaisho, r.calc.KazeiTaisho, r.calc.KoumokuSetteichi), ParamKazeiTaisho, NStr(r.keisan("ParameterEnzanshiKbn"))))
            End If

            ' Both results are rounded for a precision-29, scale-7 column before being stored on
            ' the calculation row.
            r.calc.NKoumokuSetteichi = Owner.RoundDecimalColumnForP29S7(KoumokuSetteichi)
            r.calc.NKazeiTaisho = Owner.RoundDecimalColumnForP29S7(KazeiTaisho)
        End Sub

        ''' <summary>計算式ID・適用期間が一致し、パラメータ設定がある行か判定する</summary>
        Public Function IsParameterTarget(ByVal r As DataRow) As Boolean
            ' Unlike the other parameter predicates, this one compares against the `KeisanShikiID`
            ' field, so that field must be set before filtering.
            Return NInt(r("KeisanShikiID")) = KeisanShikiID _
                AndAlso Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd"))) _
                AndAlso (r("ParameterKoteichi") IsNot DBNull.Value OrElse r("ParameterKoumokuID") IsNot DBNull.Value)
        End Function

        ''' <summary>給与単価が適用期間内か判定する</summary>
        Public Function IsTankaTekiyo(ByVal r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>適用期間内か判定する</summary>
        Public Function IsTekiyo(ByVal r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>対象項目で、項目設定値が変更されておらず、計算対象となるか判定する</summary>
        Public Function IsCalcTarget(ByVal g As CalcParamItem(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyKyuyoTankaData.M_NkyKyuyoTankaRow), NkyKyuyoTankaData.M_NkyKyuyoTankaRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            ' Uses the same key and changed-flag rules as the judgement version. When no `sShikyu`
            ' row is joined, only attribute code "001" qualifies. When one exists, the rule is
            ' calculation class "2", or a 0 amount with attribute "001".
            Return NInt(g.shikyu("KoyouKbnID")) = KoyouKbnID _
                AndAlso NStr(g.shikyu("KoumokuKbn")) = KoumokuKbn _
                AndAlso NInt(g.shikyu("KoumokuID")) = KoumokuID _
                AndAlso Not NBool(g.shikyu("KoumokuSetteichiKbn")) _
                AndAlso If(g.sShikyu Is Nothing, _
                           "001".Equals(g.shikyu("KoumokuZokuseiCode")), _
                           "2".Equals(g.sShikyu("KoumokuKeisanKbn")) _
                               OrElse (NDec(g.sShikyu("Shikyu")) = 0D AndAlso "001".Equals(g.shikyu("KoumokuZokuseiCode"))))
        End Function

    End Class

    ''' <summary>支給項目の項目設定値・課税対象額設定</summary>
    Friend Class ShikyuKazeiClosure

        ''' <summary>
        ''' The amount fields are overwritten by each `SetShikyuKazei` call and hold the last row's
        ''' results.
        ''' </summary>
        Public KazeiTaisho As Decimal
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoyouKbnID As Integer
        Public KoumokuSetteichi As Decimal
        Public ShoriKbn As String
        Public TaishoYm As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>支給項目マスタがある場合は端数処理後の金額を、ない場合はNULLを設定する</summary>
        Public Sub SetShikyuKazei(ByVal r As CalcShikyuItem(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, IEnumerable(Of DataRow), DataRow))
            ' With a pay item master, both calculation amounts go through `GetKomokuKazei` using
            ' the master's `ShikyuHasuShori`, then are rounded with precision 11 and scale 3.
            ' Without a master, both columns are set to `DBNull`.
            If r.mShikyu IsNot Nothing Then
                KoumokuSetteichi = Owner.GetKomokuKazei(NStr(r.mShikyu("ShikyuHasuShori")), ShoriKbn, r.calc.KoumokuSetteichi)
                KazeiTaisho = Owner.GetKomokuKazei(NStr(r.mShikyu("ShikyuHasuShori")), ShoriKbn, r.calc.KazeiTaisho)
                r.shikyu("KoumokuSetteichi") = Owner.RoundDecimalColumn(KoumokuSetteichi, 11, 3)
                r.shikyu("KazeiTaisho") = Owner.RoundDecimalColumn(KazeiTaisho, 11, 3)
            Else
                r.shikyu("KoumokuSetteichi") = DBNull.Value
                r.shikyu("KazeiTaisho") = DBNull.Value
            End If
        End Sub

        ''' <summary>適用期間内か判定する</summary>
        Public Function IsTekiyo(ByVal r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

        ''' <summary>支給項目が対象のキーと一致するか判定する</summary>
        Public Function IsTargetShikyu(ByVal g As CalcShikyuItem(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            ' `KoumokuKbn` must not be Nothing, or `Equals` throws. `String.Equals(Object)`
            ' returns false when the column value is not a string, such as `DBNull`.
            Return NInt(g.shikyu("KoyouKbnID")) = KoyouKbnID _
                AndAlso KoumokuKbn.Equals(g.shikyu("KoumokuKbn")) _
                AndAlso NInt(g.shikyu("KoumokuID")) = KoumokuID
        End Function

    End Class

    ''' <summary>課税対象額・非課税対象額設定</summary>
    Partial Friend Class HikazeiClosure

        ''' <summary>
        ''' Both amount fields are overwritten by `SetKazeiHikazei` and hold the last row's values.
        ''' </summary>
        Public HikazeiTaisho As Decimal
        Public KazeiTaisho As Decimal
        Public KoumokuID As Integer
        Public KoumokuKbn As String
        Public KoyouKbnID As Integer
        Public TaishoYm As String
        Public Owner As NkyKyuyoCalcLogic

        ''' <summary>課税区分に応じて課税対象額・非課税対象額を設定する</summary>
        Public Sub SetKazeiHikazei(ByVal r As HanteiShikyuItem(Of DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, IEnumerable(Of DataRow), DataRow))
            If r.mShikyu IsNot Nothing Then
                ' Non-taxable (`KazeiKbn` false): the taxable amount is 0 and the whole setting
                ' value is non-taxable. Taxable: the non-taxable amount is setting minus taxable.
                ' For example, 30000 minus 25000 gives 5000.
                Select Case NBool(r.mShikyu("KazeiKbn"))
                    Case False
                        '非課税
                        KazeiTaisho = 0D
                        HikazeiTaisho = NDec(r.shikyu("KoumokuSetteichi"))
                    Case True
                        '課税
                        KazeiTaisho = NDec(r.shikyu("KazeiTaisho"))
                        HikazeiTaisho = NDec(r.shikyu("KoumokuSetteichi")) - NDec(r.shikyu("KazeiTaisho"))
                End Select
                ' Both amounts are rounded for a precision-8, scale-0 column. Without a pay item
                ' master, both columns become `DBNull` instead.
                r.shikyu("KazeiTaisho") = Owner.RoundDecimalColumnForP8S0(KazeiTaisho)
                r.shikyu("HikazeiTaisho") = Owner.RoundDecimalColumnForP8S0(HikazeiTaisho)
            Else
                r.shikyu("KazeiTaisho") = DBNull.Value
                r.shikyu("HikazeiTaisho") = DBNull.Value
            End If
        End Sub

        ''' <summary>適用期間内か判定する</summary>
        Public Function IsTekiyo(ByVal r As DataRow) As Boolean
            Return Owner.IsTekiyoRange(TaishoYm, NStr(r("StartYmd")), NStr(r("EndYmd")))
        End Function

    End Class

#End Region

End Class

' Date-range filtering, per-item rounding and several derived pay-item values for
' NkyKyuyoCalcLogic are handled by small nested helper classes. Each helper carries its own state
' in public fields: the target year-month, a back-reference to the outer logic in enclosing, and
' the tables it reads or writes. The caller must fill those fields before calling any method. The
' one-row Boolean functions test a row against IsTekiyoRange on the outer logic, or against the
' helper's own keys. The Sub methods compute a value and write it into a DataRow, or add a new row
' to a table. Zen60ShikyuCalc builds a new row from a joined group, and the rounding helpers apply
' a rounding mode looked up per item.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

    Partial Friend Class Zen60ShikyuCalc
        ''' <summary>
        ''' Only row 0 is read, as the fallback rounding setting, so this table must hold at least
        ''' one row before either rounding method runs.
        ''' </summary>
        Public mBasicInfo As NkyBasicInfoData.M_NkyBasicInfoDataTable
        ''' <summary>
        ''' Scratch result shared by AddZen60ShikyuRow and SetShikyuHasuShori; each resets it to
        ''' zero on entry, so it only holds the latest call's value.
        ''' </summary>
        Public groupKyuyo As Decimal
        Public gZen60Teate As Decimal
        Public targetYm As String
        ''' <summary>
        ''' After each AddZen60ShikyuRow call, this refers to the row most recently added to the
        ''' table.
        ''' </summary>
        Public insertZen60 As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow
        Public nkyKyuyoMeisaiShikyuData As NkyKyuyoMeisaiShikyuData
        Public zen60Teate As Decimal
        Public targetJikan11 As Decimal
        Public targetJikan12 As Decimal
        Public targetTeiji As Decimal
        ''' <summary>
        ''' Every method dereferences this back-reference, so it must be set before use or a
        ''' NullReferenceException follows.
        ''' </summary>
        Public enclosing As NkyKyuyoCalcLogic

        ''' <summary>
        ''' Builds and adds one new row per joined group. All accumulators are zeroed first so that
        ''' values from the previous group cannot carry over when an optional row is Nothing. A
        ''' missing row leaves its factor at 0, so its product term drops out of the total.
        ''' </summary>
        Public Sub AddZen60ShikyuRow(r As ShikyuZen60Join(Of DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, IEnumerable(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, IEnumerable(Of NkyShainInfoData.M_NkyShainInfoRow), NkyShainInfoData.M_NkyShainInfoRow, IEnumerable(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow, IEnumerable(Of NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow))
            gZen60Teate = 0D
            targetJikan12 = 0D
            zen60Teate = 0D
            targetTeiji = 0D
            targetJikan11 = 0D
            groupKyuyo = 0D
            If r.rZenZen60 IsNot Nothing Then
                targetJikan12 = NullReplace.NDec(r.rZenZen60("KoumokuSetteichi"))
            End If
            If r.rZen60 IsNot Nothing Then
                zen60Teate = NullReplace.NDec(r.rZen60("KoumokuSetteichi"))
            End If
            If r.rTeate IsNot Nothing Then
                gZen60Teate = NullReplace.NDec(r.rTeate("KoumokuSetteichi"))
            End If
            ' Picks which two JikanTanka values to use by the month in Tsuki. For 1, zennen11 goes
            ' to targetTeiji and zennen12 to targetJikan11. For 2, zennen12 and zenMeisai are
            ' used. Any other value uses zenZenMeisai and zenMeisai.
            Select Case NullReplace.NInt(r.shikyu("Tsuki"))
                Case 1
                    If r.zennen11 IsNot Nothing Then
                        targetTeiji = r.zennen11.JikanTanka
                    End If
                    If r.zennen12 IsNot Nothing Then
                        targetJikan11 = r.zennen12.JikanTanka
                    End If
                Case 2
                    If r.zennen12 IsNot Nothing Then
                        targetTeiji = r.zennen12.JikanTanka
                    End If
                    If r.zenMeisai IsNot Nothing Then
                        targetJikan11 = r.zenMeisai.JikanTanka
                    End If
                Case Else
                    If r.zenZenMeisai IsNot Nothing Then
                        targetTeiji = r.zenZenMeisai.JikanTanka
                    End If
                    If r.zenMeisai IsNot Nothing Then
                        targetJikan11 = r.zenMeisai.JikanTanka
                    End If
            End Select
            ' With the flag set, only the rTeate value is used, for example 2.5 * 1200 = 3000.
            ' Otherwise two products are summed, for example rZenZen60 2 * 1000 + rZen60 3 * 1100
            ' = 5300. A missing shain row takes the second branch.
            If r.shain IsNot Nothing AndAlso r.shain.YuukyuFurikaeKbn Then
                groupKyuyo = gZen60Teate * targetTeiji
            Else
                groupKyuyo = targetJikan12 * targetTeiji + zen60Teate * targetJikan11
            End If
            insertZen60 = nkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.NewT_NkyKyuyoMeisaiShikyuRow()
            ' The key columns are copied unchanged from the source row, so the new row lands on
            ' the same Tsuki, Kai, KanriID, KoyouKbnID, layout and item as its source.
            insertZen60.NTsuki = r.shikyu("Tsuki")
            insertZen60.NKai = r.shikyu("Kai")
            insertZen60.NKanriID = r.shikyu("KanriID")
            insertZen60.NKoyouKbnID = r.shikyu("KoyouKbnID")
            insertZen60.NKoumokuLayoutID = r.shikyu("KoumokuLayoutID")
            insertZen60.NKoumokuKbn = r.shikyu("KoumokuKbn")
            insertZen60.NKoumokuID = r.shikyu("KoumokuID")
            ' Rounded through the outer RoundDecimalColumn with arguments 12 and 4, whereas the
            ' rounding methods below pass 11 and 3.
            insertZen60.NKoumokuSetteichi = enclosing.RoundDecimalColumn(groupKyuyo, 12, 4)
            nkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyu.AddT_NkyKyuyoMeisaiShikyuRow(insertZen60)
        End Sub

        Public Function IsShainTekiyo(r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            ' Reads the typed StartYmd and EndYmd properties directly, while the other period
            ' checks read the columns through NStr.
            Return enclosing.IsTekiyoRange(targetYm, r.StartYmd, r.EndYmd)
        End Function

        ''' <summary>
        ''' Rounds the work row's amount to a whole number into shikyu using the mode from
        ''' GetHasuShoriKbn. That mode comes from the item's own ShikyuHasuShori and the basic-info
        ''' setting as fallback. "0" rounds half away from zero (2.5 becomes 3, -2.5 becomes -3),
        ''' "1" rounds down and "2" rounds up. Any other code leaves groupKyuyo at the 0 set on
        ''' entry.
        ''' </summary>
        Public Sub SetShikyuHasuShori(r As ShikyuHasuJoin(Of DataRow, DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow))
            groupKyuyo = 0D
            If r.mShikyu IsNot Nothing Then
                Dim hasuKbn As String = enclosing.GetHasuShoriKbn(NullReplace.NStr(r.mShikyu("ShikyuHasuShori")), mBasicInfo(0).ShikyuHasuShori)
                If hasuKbn = "0" Then
                    groupKyuyo = System.Math.Round(NullReplace.NDec(r.workShikyu("KoumokuSetteichi")), MidpointRounding.AwayFromZero)
                ElseIf hasuKbn = "1" Then
                    groupKyuyo = Framework.Library.Math.RoundDown(NullReplace.NDec(r.workShikyu("KoumokuSetteichi")), 0)
                ElseIf hasuKbn = "2" Then
                    groupKyuyo = Framework.Library.Math.RoundUp(NullReplace.NDec(r.workShikyu("KoumokuSetteichi")), 0)
                End If
                r.shikyu("KoumokuSetteichi") = enclosing.RoundDecimalColumn(groupKyuyo, 11, 3)
            Else
                ' Without a matching mShikyu row, the amount is cleared to DBNull rather than
                ' zero.
                r.shikyu("KoumokuSetteichi") = DBNull.Value
            End If
        End Sub

        Public Function IsTekiyoRow(r As DataRow) As Boolean
            Return enclosing.IsTekiyoRange(targetYm, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        ''' <summary>
        ''' Same test as IsTekiyoRow, against the same targetYm.
        ''' </summary>
        Public Function IsShikyuTekiyoRow(r As DataRow) As Boolean
            Return enclosing.IsTekiyoRange(targetYm, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

    ''' <summary>
    ''' Holds the month and employment-type list for selecting formula rows and pay rows by period.
    ''' </summary>
    Friend Class KoyouKbnFilter
        Public koyouKbnIDList As List(Of Integer)
        Public targetYM As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        Public Function IsTargetShiki(r As DataRow) As Boolean
            ' The row is rejected if it is outside targetYM, its KeisanShikiID is not 1, its
            ' KoyouKbnID is not in koyouKbnIDList, or both parameter columns are DBNull. OrElse
            ' short-circuits, so koyouKbnIDList is only dereferenced for rows that pass the first
            ' two tests.
            If Not enclosing.IsTekiyoRange(targetYM, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) OrElse NullReplace.NInt(r("KeisanShikiID")) <> 1 OrElse Not koyouKbnIDList.Contains(NullReplace.NInt(r("KoyouKbnID"))) OrElse (r("ParameterKoteichi") Is DBNull.Value AndAlso r("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function

        Public Function IsTargetShikyu(g As ShikyuJoin(Of DataRow, DataRow)) As Boolean
            Return enclosing.IsTekiyoRange(targetYM, NullReplace.NStr(g.shikyu("StartYmd")), NullReplace.NStr(g.shikyu("EndYmd")))
        End Function
    End Class

#Region "基本給計算"

    Friend Class ZentaiParamCalc
        Public koumokuID As Integer
        Public koumokuKbn As String
        Public koyouKbnID As Integer
        Public nkyCKyuyoData As CNkyKyuyoCalcData
        Public ym As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Adds the value array as a new row unless a row with the same first six key values
        ''' already exists. Rows.Add maps the array by position, so r must follow the table's column
        ''' order. The first row for a key wins, and later arrays with that key are dropped even if
        ''' their other values differ. Each call scans the whole table.
        ''' </summary>
        Public Sub AddCalcRowIfNotExists(r As Object())
            Dim matcher As New CalcRowMatcher()
            matcher.values = r
            If Not nkyCKyuyoData.C_NkyKyuyoCalc.AsEnumerable().Any(AddressOf matcher.IsSameRow) Then
                nkyCKyuyoData.C_NkyKyuyoCalc.Rows.Add(matcher.values)
            End If
        End Sub

        Public Function IsTargetShiki(r As DataRow) As Boolean
            ' Same as KoyouKbnFilter.IsTargetShiki but without the employment-type list test.
            If NullReplace.NInt(r("KeisanShikiID")) <> 1 OrElse Not enclosing.IsTekiyoRange(ym, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) OrElse (r("ParameterKoteichi") Is DBNull.Value AndAlso r("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function

        Public Function IsTekiyoRow(r As DataRow) As Boolean
            Return enclosing.IsTekiyoRange(ym, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        Public Function IsTargetHantei(g As ShikyuHanteiJoin(Of DataRow, CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiRow, DataRow, DataRow)) As Boolean
            ' Keeps rows matching this helper's employment type, item type and item ID. Rows whose
            ' KoumokuSetteichiKbn is true are rejected, and the sShikyu KoumokuKeisanKbn must be
            ' "3". String.Equals(Object) is false for DBNull or a non-string value, so such rows
            ' are excluded.
            If NullReplace.NInt(g.shikyu("koyouKbnID")) <> koyouKbnID OrElse Not koumokuKbn.Equals(g.shikyu("KoumokuKbn")) OrElse NullReplace.NInt(g.shikyu("koumokuID")) <> koumokuID OrElse NullReplace.NBool(g.shikyu("KoumokuSetteichiKbn")) OrElse Not "3".Equals(g.sShikyu("KoumokuKeisanKbn")) Then
                Return False
            End If
            Return True
        End Function

        Friend Class CalcRowMatcher
            Public values As Object()

            Public Sub New()

            End Sub

            Public Function IsSameRow(row As CNkyKyuyoCalcData.C_NkyKyuyoCalcRow) As Boolean
                ' Compares positions 0 to 5 as Tsuki, Kai, KanriID, KoyouKbnID, KoumokuKbn and
                ' KoumokuID; values(4) must be a String equal to the row's KoumokuKbn.
                If row.Tsuki <> NullReplace.NInt(values(0)) OrElse row.Kai <> NullReplace.NInt(values(1)) OrElse row.KanriID <> NullReplace.NInt(values(2)) OrElse row.KoyouKbnID <> NullReplace.NInt(values(3)) OrElse Not row.KoumokuKbn.Equals(values(4)) OrElse row.KoumokuID <> NullReplace.NInt(values(5)) Then
                    Return False
                End If
                Return True
            End Function
        End Class
    End Class

    Friend Class RankParamCalc
        Public parameter As Decimal
        Public keisanShikiID As Integer
        Public koumokuID As Integer
        Public koumokuKbn As String
        Public koyouKbnID As Integer
        Public calcValue As Object
        Public ym As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Takes the parameter from the fixed value when ParameterKbn is "0". When it is "1" and a
        ''' param row is joined, it uses that row's KoumokuSetteichi. Otherwise it uses 0.
        ''' </summary>
        Public Sub SetParameterValue(r As ShikyuShikiJoin(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow))
            parameter = 0D
            If "0".Equals(r.shiki("ParameterKbn")) Then
                parameter = NullReplace.NDec(r.shiki("ParameterKoteichi"))
            ElseIf "1".Equals(r.shiki("ParameterKbn")) AndAlso r.param IsNot Nothing Then
                parameter = NullReplace.NDec(r.param("KoumokuSetteichi"))
            End If
            ' Formula 1 replaces the value with the parameter. Other formulas combine the current
            ' calc value and the parameter through CalcByEnzanshiKbn, using the row's operator
            ' code.
            If keisanShikiID = 1 Then
                calcValue = parameter
            Else
                calcValue = enclosing.CalcByEnzanshiKbn(NullReplace.NDec(r.calc("KoumokuSetteichi")), parameter, NullReplace.NStr(r.shiki("ParameterEnzanshiKbn")))
            End If
            ' Writes back into the joined calc row, so later steps reading r.calc see the updated
            ' value.
            r.calc.NKoumokuSetteichi = enclosing.RoundDecimalColumnForP29S7(calcValue)
        End Sub

        Public Function IsTargetShiki(r As DataRow) As Boolean
            ' Like the other formula filters, but compares against the keisanShikiID field instead
            ' of a fixed 1.
            If NullReplace.NInt(r("KeisanShikiID")) <> keisanShikiID OrElse Not enclosing.IsTekiyoRange(ym, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd"))) OrElse (r("ParameterKoteichi") Is DBNull.Value AndAlso r("ParameterKoumokuID") Is DBNull.Value) Then
                Return False
            End If
            Return True
        End Function

        Public Function IsTargetRank(g As ShikyuShikiJoin(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, DataRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            ' Beyond the key match, the base value from kiso, or 0 without a kiso row, must lie in
            ' the range (RankKagen, RankJyogen]. The lower bound is exclusive and the upper
            ' inclusive, and a DBNull upper bound becomes 99999999.999. With bounds 200000 and
            ' 250000, 200000 fails, 250000 passes and 250000.001 fails. Rows with both bounds
            ' DBNull are rejected.
            If NullReplace.NInt(g.shikyu("KoyouKbnID")) <> koyouKbnID OrElse Not koumokuKbn.Equals(g.shikyu("KoumokuKbn")) OrElse NullReplace.NInt(g.shikyu("KoumokuID")) <> koumokuID OrElse (g.shiki("RankKagen") Is DBNull.Value AndAlso g.shiki("RankJyogen") Is DBNull.Value) OrElse NullReplace.NDec(g.shiki("RankKagen")) >= If(g.kiso IsNot Nothing, NullReplace.NDec(g.kiso("KoumokuSetteichi")), 0D) OrElse If(g.kiso IsNot Nothing, NullReplace.NDec(g.kiso("KoumokuSetteichi")), 0D) > If(g.shiki("RankJyogen") IsNot DBNull.Value, NullReplace.NDec(g.shiki("RankJyogen")), 99999999.999D) Then
                Return False
            End If
            Return True
        End Function
    End Class

    Friend Class HasuShoriCalc
        Public mBasicInfo As NkyBasicInfoData.M_NkyBasicInfoDataTable
        Public koumokuID As Integer
        Public koumokuKbn As String
        Public koyouKbnID As Integer
        Public ym As String
        Public hasuValue As Decimal
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Starts from the calc row's amount, so an unrecognised rounding code keeps the unrounded
        ''' value, unlike SetShikyuHasuShori, which yields 0. It then writes the result to shikyu
        ''' through RoundDecimalColumn with 11 and 3.
        ''' </summary>
        Public Sub SetHasuShoriValue(r As ShikyuCalcJoin(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, IEnumerable(Of DataRow), DataRow))
            hasuValue = r.calc.KoumokuSetteichi
            If r.mShikyu IsNot Nothing Then
                Dim hasuKbn As String = enclosing.GetHasuShoriKbn(NullReplace.NStr(r.mShikyu("ShikyuHasuShori")), mBasicInfo(0).ShikyuHasuShori)
                If hasuKbn = "0" Then
                    hasuValue = System.Math.Round(hasuValue, MidpointRounding.AwayFromZero)
                ElseIf hasuKbn = "1" Then
                    hasuValue = Framework.Library.Math.RoundDown(hasuValue, 0)
                ElseIf hasuKbn = "2" Then
                    hasuValue = Framework.Library.Math.RoundUp(hasuValue, 0)
                End If
                r.shikyu("KoumokuSetteichi") = enclosing.RoundDecimalColumn(hasuValue, 11, 3)
            Else
                ' No matching mShikyu row clears the amount to DBNull.
                r.shikyu("KoumokuSetteichi") = DBNull.Value
            End If
        End Sub

        Public Function IsTekiyoRow(r As DataRow) As Boolean
            Return enclosing.IsTekiyoRange(ym, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function

        Public Function IsTargetShikyu(g As ShikyuCalcJoin(Of DataRow, CNkyKyuyoCalcData.C_NkyKyuyoCalcRow, IEnumerable(Of DataRow), DataRow)) As Boolean
            ' String.Equals(Object) is false when KoumokuKbn is DBNull, so such rows never match.
            If NullReplace.NInt(g.shikyu("koyouKbnID")) <> koyouKbnID OrElse Not koumokuKbn.Equals(g.shikyu("KoumokuKbn")) OrElse NullReplace.NInt(g.shikyu("koumokuID")) <> koumokuID Then
                Return False
            End If
            Return True
        End Function
    End Class

#End Region

    Friend Class TargetYmFilter
        Public targetYM As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        Public Function IsTekiyoRow(r As DataRow) As Boolean
            ' Same period test as YmFilter, differing only in the field name.
            Return enclosing.IsTekiyoRange(targetYM, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

    Friend Class YmFilter
        Public ym As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        Public Function IsTekiyoRow(r As DataRow) As Boolean
            Return enclosing.IsTekiyoRange(ym, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

    Friend Class ShainInfoFilter
        Public targetYM As String
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        Public Function IsShainTekiyo(r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            ' Reads the columns through NStr rather than the typed properties used by
            ' Zen60ShikyuCalc.IsShainTekiyo.
            Return enclosing.IsTekiyoRange(targetYM, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class

#Region "通勤費非課税分"
    Partial Friend Class TsukinhiHikazeiCalc
        Public zenrenYM As String
        Public targetYM As String
        Public zenrenHikazeiTsukinhi As Decimal
        Public zenrenHikazeiIDO As Object
        Public KinmuJisseki As Decimal
        Public zenHikazeiTsukinhi As Decimal
        Public LastShainID As String
        Public nkyCKyuyoCalcTsukinhiHikazeiData As CNkyTsukinhiHikazeiCalcData
        Public tsukinKbnDataTable As NkyTsukinKbnData.M_NkyTsukinKbnDataTable
        Public nkyCKyuyoCalcTsukinhiHikazeiDT_zen As DataTable
        Public nkyCKyuyoCalcTsukinhiHikazeiDT As DataTable
        Public nkyCKyuyoCalcTsukinhiHikazeiRowOfShain As DataRow
        Public SsJisshuJikanDT As DataTable
        Public enclosing As NkyKyuyoCalcLogic

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Creates a row from nkyCKyuyoCalcTsukinhiHikazeiDT_zen, fills five columns from the
        ''' grouped sum and appends it. The table must already define those columns. The shared
        ''' field is overwritten on each call and refers to the row added last.
        ''' </summary>
        Public Sub AddHikazeiRow(r As TsukinhiHikazeiSum(Of Integer, Integer, Integer, Decimal, Decimal))
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain = nkyCKyuyoCalcTsukinhiHikazeiDT_zen.NewRow()
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain("Tsuki") = r.Tsuki
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain("Kai") = r.Kai
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain("KanriID") = r.KanriID
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain("TeikiShikyu") = r.TeikiShikyu
            nkyCKyuyoCalcTsukinhiHikazeiRowOfShain("Hikazei") = r.Hikazei
            nkyCKyuyoCalcTsukinhiHikazeiDT_zen.Rows.Add(nkyCKyuyoCalcTsukinhiHikazeiRowOfShain)
        End Sub

        Public Function IsShainTekiyo(r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            Return enclosing.IsTekiyoRange(targetYM, NullReplace.NStr(r("StartYmd")), NullReplace.NStr(r("EndYmd")))
        End Function
    End Class
#End Region

End Class

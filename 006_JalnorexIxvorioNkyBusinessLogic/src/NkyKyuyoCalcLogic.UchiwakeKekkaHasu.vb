' Fills and rounds the amount slots of the salary calculation breakdown table, and selects the
' formula items to compute on a monthly basis. UpdateShikyuKeisanShikiUchiwake collects quantities
' from the unit-price, pay and attendance detail tables into one working table. It matches them to
' breakdown rows and to the unit-price master valid on tekiyoDate, then writes quantity times unit
' price, rounded, into the slot named by each row's KoumokuNo. UpdateKeisanUchiwakeKekkaHasu
' rounds the amount in the slot matching a result-kind definition. GetShikyuKeisanShikiItem
' returns level-ordered formula definitions for the pay item kinds present in the detail data.
' Both update methods edit calcUchiwakeData in place and finish with AcceptChanges.
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "支給額計算--計算内訳処理"

    ''' <summary>支給額計算--計算内訳を更新する処理</summary>
    ''' <param name="keisanUchiwakeData">計算内訳集合</param>
    Private Sub UpdateShikyuKeisanShikiUchiwake( _
        ByVal koyouKbnID As Integer, _
        ByVal koumokuKbn As String, _
        ByVal koumokuID As Integer, _
        ByVal tekiyoDate As String, _
        ByVal calcUchiwakeData As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeDataTable, _
        ByVal keisanUchiwakeData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable, _
        ByVal tankaData As NkyKyuyoTankaData.M_NkyKyuyoTankaDataTable, _
        ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
        ByVal calcTankaData As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaDataTable, _
        ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
        ByVal shikyuHasuShori As String, _
        ByVal keisanShikiID As Integer)

        ' Working table keyed by month, round and KanriID plus item kind and ID; KoumokuSetteichi
        ' holds the quantity that is later multiplied by a unit price.
        Dim tanka As New DataTable
        tanka.Columns.Add("Tsuki", GetType(Integer))
        tanka.Columns.Add("Kai", GetType(Integer))
        tanka.Columns.Add("KanriID", GetType(Integer))
        tanka.Columns.Add("KoumokuKbn", GetType(String))
        tanka.Columns.Add("KoumokuID", GetType(Integer))
        tanka.Columns.Add("KoumokuSetteichi", GetType(Decimal))

        ' Clone copies only the column layout, so the three tables start empty and share the tanka
        ' schema, which lets their rows be re-added to tanka by ItemArray below.
        Dim shikyuGaku As DataTable = tanka.Clone
        Dim shikyuRitsu As DataTable = tanka.Clone
        Dim kingaku As DataTable = tanka.Clone


        ' TekiyoID from the source becomes KoumokuID here, and KoumokuSetteiti is renamed
        ' KoumokuSetteichi, so later joins use the working-table names.
        calcTankaData.AsEnumerable.Select(Function(r) New Object() {r("Tsuki"), r("Kai"), r("KanriID"), _
                                                                     r("KoumokuKbn"), r("TekiyoID"), r("KoumokuSetteiti")}).ToList.ForEach( _
                                     Sub(a)
                                         Dim row As DataRow = tanka.NewRow
                                         row("Tsuki") = a(0)
                                         row("Kai") = a(1)
                                         row("KanriID") = a(2)
                                         row("KoumokuKbn") = a(3)
                                         row("KoumokuID") = a(4)
                                         row("KoumokuSetteichi") = a(5)

                                         tanka.Rows.Add(row)
                                     End Sub)

        ' Pay detail rows are sorted by ShikyuKbn into one of three holding tables before being
        ' merged into tanka.
        calcShikyuData.AsEnumerable.Select(Function(r) New Object() {r("Tsuki"), r("Kai"), r("KanriID"), _
                                                                      r("KoumokuKbn"), r("TekiyoID"), r("KoumokuSetteiti"), _
                                                                      r("ShikyuKbn")}).ToList.ForEach( _
                                      Sub(a)
                                          Dim target As DataTable

                                          Select Case CInt(a(6))
                                              Case ComValues.ShikyuKbn.ShikyuGaku
                                                  target = shikyuGaku
                                              Case ComValues.ShikyuKbn.ShikyuRitsu
                                                  target = shikyuRitsu
                                              Case ComValues.ShikyuKbn.Kingaku
                                                  target = kingaku
                                              Case Else
                                                  ' Return leaves only the lambda, so a row with any
                                                  ' other ShikyuKbn is skipped and the loop goes on
                                                  ' with the next row.
                                                  Return
                                          End Select

                                          Dim row As DataRow = target.NewRow
                                          row("Tsuki") = a(0)
                                          row("Kai") = a(1)
                                          row("KanriID") = a(2)
                                          row("KoumokuKbn") = a(3)
                                          row("KoumokuID") = a(4)
                                          row("KoumokuSetteichi") = a(5)

                                          target.Rows.Add(row)
                                      End Sub)

        ' Attendance rows join definitions of the deduction-target kind for this formula, with the
        ' attendance month matched against the definition's KoumokuSetteiti. Keys are compared as
        ' boxed objects, so a pair matches only when value and type both agree. Each match becomes
        ' a quantity row carrying the caller's koumokuKbn and koumokuID, with KintaiNissu as the
        ' quantity.
        calcKintaiData.AsEnumerable.Join( _
            keisanUchiwakeData.AsEnumerable.Where(Function(x) x("Shikyu_KeisanKbn") = ComValues.KeisanKbn.KojoTaisho AndAlso _
                                                              CInt(x("KeisanShikiID")) = keisanShikiID), _
            Function(k) k("Tsuki"), Function(r) r("KoumokuSetteiti"), _
            Function(k, r) New Object() {k("Tsuki"), k("Kai"), koyouKbnID, _
                                         k("KanriID"), koumokuKbn, koumokuID, k("KintaiNissu")}).ToList.ForEach( _
                                             Sub(a)
                                                 Dim row = shikyuGaku.NewRow
                                                 row("Tsuki") = CInt(a(0))
                                                 row("Kai") = CInt(a(1))
                                                 row("KanriID") = CInt(a(3))
                                                 row("KoumokuKbn") = CStr(a(4))
                                                 row("KoumokuID") = CInt(a(5))
                                                 ' CDec accepts any numeric KintaiNissu; for example,
                                                 ' 20 days becomes 20D.
                                                 row("KoumokuSetteichi") = CDec(a(6))


                                                 shikyuGaku.Rows.Add(row)
                                             End Sub)

        ' Union on DataRow uses reference equality, and each row exists in only one table, so
        ' every row of the three tables is passed on.
        shikyuGaku.AsEnumerable.Union(shikyuRitsu.AsEnumerable).Union(kingaku.AsEnumerable).ToList.ForEach( _
                             Sub(r)
                                 ' Only values are copied, since a DataRow cannot belong to two
                                 ' tables.
                                 tanka.Rows.Add(r.ItemArray)
                             End Sub)

        ' Chains each breakdown row to its definition for this formula, then to working rows with
        ' the same month, round, KanriID and the definition's item kind and ID. It then links to
        ' unit-price master rows valid on tekiyoDate for that item and keeps only the caller's
        ' koyouKbnID. ToList materializes every match before any row is edited, so the KoumokuNo
        ' changes below cannot alter which rows were matched.
        Call ( _
            From c In calcUchiwakeData.AsEnumerable _
            Join k In keisanUchiwakeData.AsEnumerable.Where(Function(x) CInt(x("KeisanShikiID")) = keisanShikiID) _
                On c.KeisanShikiID Equals k("KeisanShikiID") _
                And c.KoumokuNo Equals k("KoumokuNo") _
                And c.KoyouKbnID Equals k("KoyouKbnID") _
            Group Join tk In tanka.AsEnumerable _
                On c.Tsuki Equals CInt(tk("Tsuki")) _
                And c.Kai Equals CInt(tk("Kai")) _
                And c.KanriID Equals CInt(tk("KanriID")) _
                And CStr(k("KoumokuKbn")) Equals CStr(tk("KoumokuKbn")) _
                And CInt(k("KoumokuID")) Equals CInt(tk("KoumokuID")) _
                Into tankaGroup = Group _
            From t In tankaGroup _
            Group Join tm In tankaData.AsEnumerable.Where(Function(x) IsValidDate(tekiyoDate, x.ValidFrom) _
                                                              AndAlso IsValidDate(tekiyoDate, x.ValidTo)) _
                On t("KoumokuKbn") Equals tm.KoumokuKbn _
                And t("KoumokuID") Equals tm.TekiyoID _
                Into tankaMasterGroup = Group _
            From m In tankaMasterGroup _
            Where m.KoyouKbnID = koyouKbnID _
        ).ToList.ForEach( _
                             Sub(x)
                                 Dim r As DataRow = x.c
                                 ' The quantity passes through CInt, which rounds half to even, so
                                 ' 2.5 becomes 2 and 3.5 becomes 4 before it is multiplied.
                                 Dim koumokuNo As Integer = CInt(x.t("KoumokuSetteichi"))
                                 Dim shikyuTanka As Decimal = CDec(x.m.KoumokuSetteiti)

                                 ' Example: a quantity of 20 and a unit price of 1500.5 give
                                 ' 30010.0, which is then passed through GetHasuShoriValue using
                                 ' shikyuHasuShori.
                                 Dim shikyuData As Decimal = CDec(shikyuTanka * CDec(koumokuNo))
                                 shikyuData = GetHasuShoriValue(shikyuData, shikyuHasuShori)

                                 ' KoumokuNo picks which of the six slot groups receives this
                                 ' result and is then advanced by one. When one breakdown row has
                                 ' several matches, each later match therefore lands in the next
                                 ' slot. A row at 6 moves to 7, and rows outside 1 to 6 are left
                                 ' unchanged.
                                 Select Case CInt(r("KoumokuNo"))
                                     Case 1
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt1") = koumokuNo
                                         r.Item("TankaVal1") = shikyuTanka
                                         r.Item("KingakuVal1") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID

                                     Case 2
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt2") = koumokuNo
                                         r.Item("TankaVal2") = shikyuTanka
                                         r.Item("KingakuVal2") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID

                                     Case 3
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt3") = koumokuNo
                                         r.Item("TankaVal3") = shikyuTanka
                                         r.Item("KingakuVal3") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID

                                     Case 4
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt4") = koumokuNo
                                         r.Item("TankaVal4") = shikyuTanka
                                         r.Item("KingakuVal4") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID

                                     Case 5
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt5") = koumokuNo
                                         r.Item("TankaVal5") = shikyuTanka
                                         r.Item("KingakuVal5") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID

                                     Case 6
                                         r.Item("KoumokuNo") = CInt(r.Item("KoumokuNo")) + 1
                                         r.Item("KoumokuSbt6") = koumokuNo
                                         r.Item("TankaVal6") = shikyuTanka
                                         r.Item("KingakuVal6") = shikyuData
                                         r.Item("KeisanShikiID") = keisanShikiID
                                 End Select
                             End Sub)
        ' Marks every edit in the table as accepted, so the changed rows no longer report a
        ' Modified state or keep their earlier values.
        calcUchiwakeData.AcceptChanges()
    End Sub

    ''' <summary>支給額計算--計算内訳更新時、端数を加算する</summary>
    ''' <param name="calcUchiwakeData">計算内訳</param>
    Private Sub UpdateKeisanUchiwakeKekkaHasu(ByVal tekiyoDate As String, _
                                              ByVal calcUchiwakeData As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeDataTable, _
                                              ByVal keisanUchiwakeData As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeDataTable, _
                                              ByVal hasuShori As String)
        ' Breakdown rows are paired with result-kind definitions valid on tekiyoDate by formula,
        ' KoumokuNo and employment class. Unlike the fill step, no keisanShikiID filter applies,
        ' so every formula's rows are processed.
        Call ( _
            From c In calcUchiwakeData.AsEnumerable _
            Join k In keisanUchiwakeData.AsEnumerable.Where(Function(x) x("Shikyu_KeisanKbn") = ComValues.KeisanKbn.Kekka _
                                                                AndAlso IsValidDate(tekiyoDate, x("ValidFrom")) _
                                                                AndAlso IsValidDate(tekiyoDate, x("ValidTo"))) _
                On c.KeisanShikiID Equals k("KeisanShikiID") _
                And c.KoumokuNo Equals k("KoumokuNo") _
                And c.KoyouKbnID Equals k("KoyouKbnID") _
        ).ToList.ForEach( _
                        Sub(r)
                            ' The typed row is edited directly, so rounding changes
                            ' calcUchiwakeData in place.
                            Dim calc As CNkyKyuyoCalcUchiwakeData.C_NkyKyuyoCalcUchiwakeRow = r.c

                            ' Only the slot named by the current KoumokuNo is rounded; the other
                            ' five amounts and any row with KoumokuNo outside 1 to 6 are
                            ' untouched.
                            Select Case CInt(calc.KoumokuNo)
                                Case 1
                                    Dim kingaku As Decimal = calc.KingakuVal1

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal1 = kingaku

                                Case 2
                                    Dim kingaku As Decimal = calc.KingakuVal2

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal2 = kingaku

                                Case 3
                                    Dim kingaku As Decimal = calc.KingakuVal3

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal3 = kingaku

                                Case 4
                                    Dim kingaku As Decimal = calc.KingakuVal4

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal4 = kingaku

                                Case 5
                                    Dim kingaku As Decimal = calc.KingakuVal5

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal5 = kingaku

                                Case 6
                                    Dim kingaku As Decimal = calc.KingakuVal6

                                    kingaku = GetHasuShoriValue(kingaku, hasuShori)

                                    calc.KingakuVal6 = kingaku

                            End Select
                        End Sub)
        ' Accepting changes here leaves the rounded amounts as the rows' current and original
        ' values.
        calcUchiwakeData.AcceptChanges()
    End Sub

    ''' <summary>支給額計算--月額にて計算する奉給を取得する</summary>
    ''' <param name="shikyuData">支給マスタ</param>
    ''' <param name="keisanShikiData">計算式マスタ</param>
    ''' <param name="calcData">計算実行データ</param>
    ''' <returns>計算式アイテムリスト</returns>
    Private Function GetShikyuKeisanShikiItem( _
        ByVal tekiyoDate As String, _
        ByVal shikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
        ByVal keisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiDataTable, _
        ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
        ) As List(Of KeisanShikiItem)

        ' Distinct item kinds present in the detail data; a formula is returned only if its
        ' KoumokuSbt is in this list.
        Dim shikyuKoumokuSbtList As List(Of Integer) = calcData.AsEnumerable.Select(Function(x) x.ShikyuKoumokuSbt).Distinct.ToList

        ' Pay master rows of monthly calculation kind that are marked applicable serve only as a
        ' filter. A formula definition of the standard-value kind is kept when such a row shares
        ' its KoumokuSbt, compared as text, and its ShikyuKbn, and when it is valid on tekiyoDate.
        ' Several matching pay rows yield repeated items, which Distinct compares by
        ' KeisanShikiItem's Equals.
        Dim list As List(Of KeisanShikiItem) = ( _
            From s In shikyuData.AsEnumerable.Where(Function(x) _
                                     x("KeisanKbn") = ComValues.KeisanKbn.GetsugakuKeisan AndAlso _
                                     x("TekiyoLstKbn") = ComValues.TekiyoLstKbn.Tekiyo) _
            Join k In keisanShikiData.AsEnumerable.Where(Function(x) _
                                     x("Default_Flag") = ComValues.DefaultFlg.Hyoujunchi AndAlso _
                                     shikyuKoumokuSbtList.Contains(CInt(x("KoumokuSbt")))) _
                On CStr(s("KoumokuSbt")) Equals CStr(k("KoumokuSbt")) _
                And CInt(s("ShikyuKbn")) Equals CInt(k("ShikyuKbn")) _
            Where IsValidDate(tekiyoDate, k("ValidFrom")) _
                AndAlso IsValidDate(tekiyoDate, k("ValidTo")) _
            Order By k("Keisan_Level"), k("KeisanShikiID"), k("Default_Flag") _
            Select New KeisanShikiItem With { _
                .KeisanKbn = k("KeisanKbn"), _
                .KeisanLevel = k("Keisan_Level"), _
                .KeisanShikiID = k("KeisanShikiID"), _
                .ShikyuKbn = k("ShikyuKbn"), _
                .KoumokuSbt = k("KoumokuSbt"), _
                .KoumokuSbtName = k("KoumokuSbtName"), _
                .Shikiti = k("Shikiti"), _
                .Shori_Sequence = k("Shori_Sequence")} _
            Distinct _
            ).ToList

        ' Items come back in ascending Keisan_Level and then KeisanShikiID order; an empty list
        ' results when no detail kind or master row matches.
        Return list
    End Function
#End Region

End Class

' Groups the shared state and per-item callbacks that NkyShoyoCalcLogic's query steps use, with
' each closure class carrying its inputs in public fields and exposing methods that take one row
' or item. Those methods either test a row, derive a key, or build and append a row to a result
' table. ShahoCalcClosure fills C_NkyShoyoShahoCalc by matching rate, deduction, insurance and
' employment-rate rows that are valid on the payment date, and ZeiCalcClosure fills
' C_NkyShoyoZeiCalc by choosing current-year or prior-year previous-month figures. Every field a
' method reads, including the logic back-reference used for shared helpers, must be assigned
' before that method is called.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    Partial Friend Class HanteiClosure
        Public shoyoCalcHantei As CNkyShoyoCalcHanteiData

        Public Sub AddHanteiRow(ByVal o As Object())
            ' The object array is added positionally, so its order and length must match the
            ' columns of C_NkyShoyoCalcHantei; shoyoCalcHantei must already be set.
            shoyoCalcHantei.C_NkyShoyoCalcHantei.Rows.Add(o)
        End Sub
    End Class

    ''' <summary>
    ''' Holds the lookup tables, the current Kai and the output tables for the social-insurance
    ''' step; each method reads or writes these shared fields rather than taking them as arguments.
    ''' </summary>
    Friend Class ShahoCalcClosure
        Public nkyHoken As NkyHokenData.M_NkyHokenDataTable
        Public komokuZokuseiTable As DataTable
        Public kai As Integer
        Public nkyKoyouRyoritsu As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuDataTable
        Public shoyoShahoCalc As CNkyShoyoShahoCalcData
        Public nkyRyoritsu As NkyRyoritsuData.M_NkyRyoritsuDataTable
        Public nkyShainInfo As NkyShainInfoData.M_NkyShainInfoDataTable
        Public nkyShoyoKojo As NkyShoyoKojoData.M_NkyShoyoKojoDataTable
        Public ruikeiHoushuTable As DataTable
        Public houshuShukeiTable1 As DataTable
        Public houshuShukeiTable2 As DataTable
        Public houshuShukeiTable3 As DataTable
        Public nkyShainKanyuRireki As NkyShainKanyuRirekiData
        Public nkyShainRyoritsu As NkyShainRyoritsuData
        Public logic As NkyShoyoCalcLogic

        ''' <summary>
        ''' Each of the three AddHoushuShukeiTaisho methods copies the same two values into its own
        ''' table, so the tables must already have KanriID and HoushuShukeiTaisho columns.
        ''' </summary>
        Public Sub AddHoushuShukeiTaisho1(ByVal item As KanriIDHoushu(Of Integer, Decimal))
            Dim row As DataRow = houshuShukeiTable1.NewRow()
            row.BeginEdit()
            row("KanriID") = item.KanriID
            row("HoushuShukeiTaisho") = item.HoushuShukeiTaisho
            row.EndEdit()
            houshuShukeiTable1.Rows.Add(row)
        End Sub

        Public Sub AddHoushuShukeiTaisho2(ByVal item As KanriIDHoushu(Of Integer, Decimal))
            Dim row As DataRow = houshuShukeiTable2.NewRow()
            row.BeginEdit()
            row("KanriID") = item.KanriID
            row("HoushuShukeiTaisho") = item.HoushuShukeiTaisho
            row.EndEdit()
            houshuShukeiTable2.Rows.Add(row)
        End Sub

        Public Sub AddHoushuShukeiTaisho3(ByVal item As KanriIDHoushu(Of Integer, Decimal))
            Dim row As DataRow = houshuShukeiTable3.NewRow()
            row.BeginEdit()
            row("KanriID") = item.KanriID
            row("HoushuShukeiTaisho") = item.HoushuShukeiTaisho
            row.EndEdit()
            houshuShukeiTable3.Rows.Add(row)
        End Sub

        Public Function SelectShainZennenKanriID(ByVal calc As NkyShoyoCalcData.T_NkyShoyoCalcRow) As Integer
            ' Passes this closure's nkyShainInfo, so the lookup only sees employee rows loaded
            ' into that table.
            Return logic.GetShainZennenKanriID(calc.NaibuID, calc.KanriID, nkyShainInfo)
        End Function

        Public Sub AddRuikeiHoushu(ByVal item As KanriIDRuikeiHoushu(Of Integer, Decimal, Decimal))
            Dim row As DataRow = ruikeiHoushuTable.NewRow()
            row.BeginEdit()
            row("KanriID") = item.KanriID
            ' RuikeiHoushu1 includes the row's own amount while RuikeiHoushu2 holds only the
            ' summed amount; for example 300000 plus a sum of 1200000 gives 1500000 and 1200000.
            row("RuikeiHoushu1") = item.HoushuShukeiTaisho + item.SumTonenHoushuShukeiTaisho
            row("RuikeiHoushu2") = item.SumTonenHoushuShukeiTaisho
            row.EndEdit()
            ruikeiHoushuTable.Rows.Add(row)
        End Sub

        Public Function IsBeforeKai(ByVal meisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow) As Boolean
            ' Strictly earlier: with kai = 3, rows with Kai 1 and 2 pass and the row for Kai 3
            ' itself does not.
            Return meisai.Kai < kai
        End Function

        Public Sub ImportKanyuRireki(ByVal item As CalcKanyuRireki(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, DataRow))
            ' ImportRow copies the row into this dataset's table, leaving the source row in its
            ' own table.
            nkyShainKanyuRireki.M_NkyShainKanyuRireki.ImportRow(item.kanyuRireki)
        End Sub

        Public Sub ImportShainRyoritsu(ByVal item As CalcShainRyoritsu(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, DataRow))
            nkyShainRyoritsu.M_NkyShainRyoritsu.ImportRow(item.shainRyoritsu)
        End Sub

        Public Sub AddShahoCalcRow(ByVal item As ShahoCalcItem(Of Integer, Integer, Boolean, Date, Object, Object, Object, Object, Object, Decimal, Decimal, Decimal, Decimal, Decimal, Object, Object, Object, Object, Object, Object, Object, Object, Object, Object))
            ' The filter predicates read the item through itemClosure and the shared tables
            ' through parent, so both links are set before any lookup runs.
            Dim itemClosure As New ShahoCalcItemClosure()
            itemClosure.item = item
            Dim filter As New ShahoCalcItemClosure.ShahoCalcFilterClosure()
            filter.parent = Me
            filter.itemClosure = itemClosure
            Dim kojoHasuShori As String
            Dim shahoCalc As CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow
            Dim hoken As NkyHokenData.M_NkyHokenRow
            Dim koyouRyoritsu As NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow
            ' The rate row is matched on the converted insurance kind and the payment date; when
            ' none matches, ryoritsu stays Nothing and NShoyoJyogen below becomes DBNull.
            Dim ryoritsu As NkyRyoritsuData.M_NkyRyoritsuRow = CType(nkyRyoritsu.AsEnumerable().Where(AddressOf filter.IsRyoritsuTarget).FirstOrDefault(), NkyRyoritsuData.M_NkyRyoritsuRow)
            ' First throws when komokuZokuseiTable has no row for this insurance kind, which stops
            ' the whole row; the code must be set before IsShoyoKojoTarget runs on the next line.
            filter.komokuZokuseiCode = komokuZokuseiTable.AsEnumerable().Where(AddressOf filter.IsSameHokenShubetsu).Select(New Func(Of DataRow, String)(AddressOf NkyShoyoCalcLogic.SelectKomokuZokuseiCode)).First()
            Dim shoyoKojo As NkyShoyoKojoData.M_NkyShoyoKojoRow = CType(nkyShoyoKojo.AsEnumerable().Where(AddressOf filter.IsShoyoKojoTarget).FirstOrDefault(), NkyShoyoKojoData.M_NkyShoyoKojoRow)
            ' With no matching deduction row, kojoHasuShori is empty and the rounding choice
            ' further down falls to the deduction-row branch, which then yields DBNull.
            kojoHasuShori = If(shoyoKojo Is Nothing, String.Empty, NullReplace.NStr(shoyoKojo("KojoHasuShori")))
            hoken = CType(nkyHoken.AsEnumerable().Where(AddressOf filter.IsHokenTarget).FirstOrDefault(), NkyHokenData.M_NkyHokenRow)
            ' jigyoshoKbn must be set before IsKoyouRyoritsuTarget runs; with no hoken row it is
            ' empty, and VB string equality also treats that as equal to a null JigyoshoKbn.
            filter.jigyoshoKbn = If(hoken Is Nothing, String.Empty, hoken.RouhoJigyoshoKbn)
            koyouRyoritsu = CType(nkyKoyouRyoritsu.AsEnumerable().Where(AddressOf filter.IsKoyouRyoritsuTarget).FirstOrDefault(), NkyKoyouRyoritsuData.M_NkyKoyouRyoritsuRow)
            shahoCalc = shoyoShahoCalc.C_NkyShoyoShahoCalc.NewC_NkyShoyoShahoCalcRow()
            shahoCalc.BeginEdit()
            shahoCalc.KanriID = itemClosure.item.KanriID
            shahoCalc.HokenShubetsu = itemClosure.item.HokenShubetsu
            ' Kind 5 takes its insured-person class from KoyoHokenKbn; every other kind uses
            ' HihokenshaKbn.
            shahoCalc.NHihokenshaKbn = If(shahoCalc.HokenShubetsu = 5, itemClosure.item.KoyoHokenKbn, itemClosure.item.HihokenshaKbn)
            ' For kind 2 an acquisition class of "3" is stored as "1"; any other value is copied
            ' unchanged.
            shahoCalc.NShikakuShutokuKbn = If(shahoCalc.HokenShubetsu = 2 AndAlso "3".Equals(NullReplace.NStr(itemClosure.item.ShikakuShutokuKbn)), "1", itemClosure.item.ShikakuShutokuKbn)
            ' Kind 5 takes both rates from the matched employment-rate row, and stores nulls when
            ' no row matched; other kinds take the rates carried on the item.
            If shahoCalc.HokenShubetsu = 5 Then
                If koyouRyoritsu Is Nothing Then
                    shahoCalc.SetZentaiRyoritsuNull()
                    shahoCalc.SetRyoritsuNull()
                Else
                    shahoCalc.NZentaiRyoritsu = koyouRyoritsu("ZentaiRyoritsu")
                    shahoCalc.NRyoritsu = koyouRyoritsu("Ryoritsu")
                End If
            Else
                shahoCalc.NZentaiRyoritsu = itemClosure.item.ZentaiRyoritsu
                shahoCalc.NRyoritsu = itemClosure.item.Ryoritsu
            End If
            shahoCalc.NShoyoJyogen = If(ryoritsu Is Nothing, DBNull.Value, ryoritsu("ShoyoJyogen"))
            ' Dates are stored as yyyyMMdd strings so they compare in date order as text; for
            ' kinds 1, 3, 4 and 5 a missing acquisition date becomes "00000000" and a missing loss
            ' date "99999999".
            If shahoCalc.HokenShubetsu = 1 Then
                shahoCalc.ShikakuShutokuYmd = If(itemClosure.item.KenpoShutokuYmd Is DBNull.Value, "00000000", CDate(itemClosure.item.KenpoShutokuYmd).ToString("yyyyMMdd"))
                shahoCalc.ShikakuSoshitsuYmd = If(itemClosure.item.KenpoSoshitsuYmd Is DBNull.Value, "99999999", CDate(itemClosure.item.KenpoSoshitsuYmd).ToString("yyyyMMdd"))
            ElseIf shahoCalc.HokenShubetsu = 2 Then
                ' Kind 2 with acquisition class "3" gets the full range regardless of its dates;
                ' otherwise its missing-date defaults are the reverse of the other kinds,
                ' "99999999" for acquisition and "00000000" for loss.
                If "3".Equals(NullReplace.NStr(itemClosure.item.ShikakuShutokuKbn)) Then
                    shahoCalc.ShikakuShutokuYmd = "00000000"
                    shahoCalc.ShikakuSoshitsuYmd = "99999999"
                Else
                    shahoCalc.ShikakuShutokuYmd = If(itemClosure.item.KaigoShutokuYmd Is DBNull.Value, "99999999", CDate(itemClosure.item.KaigoShutokuYmd).ToString("yyyyMMdd"))
                    shahoCalc.ShikakuSoshitsuYmd = If(itemClosure.item.KaigoSoshitsuYmd Is DBNull.Value, "00000000", CDate(itemClosure.item.KaigoSoshitsuYmd).ToString("yyyyMMdd"))
                End If
            ElseIf shahoCalc.HokenShubetsu = 3 Then
                shahoCalc.ShikakuShutokuYmd = If(itemClosure.item.KounenShutokuYmd Is DBNull.Value, "00000000", CDate(itemClosure.item.KounenShutokuYmd).ToString("yyyyMMdd"))
                shahoCalc.ShikakuSoshitsuYmd = If(itemClosure.item.KounenSoshitsuYmd Is DBNull.Value, "99999999", CDate(itemClosure.item.KounenSoshitsuYmd).ToString("yyyyMMdd"))
            ElseIf shahoCalc.HokenShubetsu = 4 Then
                shahoCalc.ShikakuShutokuYmd = If(itemClosure.item.KikinShutokuYmd Is DBNull.Value, "00000000", CDate(itemClosure.item.KikinShutokuYmd).ToString("yyyyMMdd"))
                shahoCalc.ShikakuSoshitsuYmd = If(itemClosure.item.KikinSoshitsuYmd Is DBNull.Value, "99999999", CDate(itemClosure.item.KikinSoshitsuYmd).ToString("yyyyMMdd"))
            ElseIf shahoCalc.HokenShubetsu = 5 Then
                shahoCalc.ShikakuShutokuYmd = If(itemClosure.item.KoyouShutokuYmd Is DBNull.Value, "00000000", CDate(itemClosure.item.KoyouShutokuYmd).ToString("yyyyMMdd"))
                shahoCalc.ShikakuSoshitsuYmd = If(itemClosure.item.KoyouSoshitsuYmd Is DBNull.Value, "99999999", CDate(itemClosure.item.KoyouSoshitsuYmd).ToString("yyyyMMdd"))
            Else
                ' A kind outside 1 to 5 leaves both dates null.
                shahoCalc.SetShikakuShutokuYmdNull()
                shahoCalc.SetShikakuSoshitsuYmdNull()
            End If
            ' Only when the deduction row's rounding is "3" does the rounding come from the
            ' insurance row, with kinds 1 and 2 both using KenpoHasuShori; otherwise, including
            ' "3" with a kind outside 1 to 5, the deduction row's own value is stored.
            If "3".Equals(kojoHasuShori) AndAlso {1, 2}.Contains(shahoCalc.HokenShubetsu) Then
                shahoCalc.NHasuShori = If(hoken Is Nothing, DBNull.Value, hoken("KenpoHasuShori"))
            ElseIf "3".Equals(kojoHasuShori) AndAlso shahoCalc.HokenShubetsu = 3 Then
                shahoCalc.NHasuShori = If(hoken Is Nothing, DBNull.Value, hoken("KounenHasuShori"))
            ElseIf "3".Equals(kojoHasuShori) AndAlso shahoCalc.HokenShubetsu = 4 Then
                shahoCalc.NHasuShori = If(hoken Is Nothing, DBNull.Value, hoken("KikinHasuShori"))
            ElseIf "3".Equals(kojoHasuShori) AndAlso shahoCalc.HokenShubetsu = 5 Then
                shahoCalc.NHasuShori = If(hoken Is Nothing, DBNull.Value, hoken("RouhoHasuShori"))
            Else
                shahoCalc.NHasuShori = If(shoyoKojo Is Nothing, DBNull.Value, shoyoKojo("KojoHasuShori"))
            End If
            ' Payment months January to March add the first-half amount to the prior-year amount,
            ' e.g. 400000 plus 800000 gives 1200000; April onward uses only the second-half
            ' amount.
            If itemClosure.item.Shikyubi.Month < 4 Then
                shahoCalc.NRuikeiHoushu = logic.RoundDecimalColumnForP8S0(itemClosure.item.HalfZenhanHoushuShukeiTaisho + itemClosure.item.ZennenHoushuShukeiTaisho)
            Else
                shahoCalc.NRuikeiHoushu = logic.RoundDecimalColumnForP8S0(itemClosure.item.HalfKohanHoushuShukeiTaisho)
            End If
            shahoCalc.NBirthday = itemClosure.item.NBirthday
            shahoCalc.NRuikeiHoushu2 = logic.RoundDecimalColumnForP8S0(itemClosure.item.DogetsuRuikeiHoushu1)
            shahoCalc.NZenkaiRuikeiHoushu = logic.RoundDecimalColumnForP8S0(itemClosure.item.DogetsuRuikeiHoushu2)
            shahoCalc.EndEdit()
            shoyoShahoCalc.C_NkyShoyoShahoCalc.Rows.Add(shahoCalc)
        End Sub

        Public Function SelectKomokuZokuseiRows(ByVal item As CalcHantei(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow)) As IEnumerable(Of DataRow)
            ' The item is not used; every komokuZokusei row is returned, so each item is paired
            ' with the whole table.
            Return komokuZokuseiTable.AsEnumerable()
        End Function

        Friend Class ShahoCalcItemClosure
            Public item As ShahoCalcItem(Of Integer, Integer, Boolean, Date, Object, Object, Object, Object, Object, Decimal, Decimal, Decimal, Decimal, Decimal, Object, Object, Object, Object, Object, Object, Object, Object, Object, Object)

            ''' <summary>
            ''' Predicates for the lookups in AddShahoCalcRow; komokuZokuseiCode and jigyoshoKbn are
            ''' filled there in stages, so only the predicates run after each assignment see a set
            ''' value.
            ''' </summary>
            Friend Class ShahoCalcFilterClosure
                Public komokuZokuseiCode As String
                Public jigyoshoKbn As String
                Public itemClosure As ShahoCalcItemClosure
                Public parent As ShahoCalcClosure

                Public Function IsRyoritsuTarget(ByVal row As DataRow) As Boolean
                    ' Field(Of Integer) cannot return a null, so JigyoshoID and ShahoToukyu must
                    ' be filled on every rate row scanned.
                    Return 0 = row.Field(Of Integer)("JigyoshoID") AndAlso _
                           0 = row.Field(Of Integer)("ShahoToukyu") AndAlso _
                           NullReplace.NInt(row("HokenShubetsu")) = parent.logic.ConvertKomokuZokuseiHokenShubetsuToRyoritsuHokenshubetsu(itemClosure.item.HokenShubetsu) AndAlso _
                           parent.logic.IsStartEndYmdRange(itemClosure.item.Shikyubi, row)
                End Function

                Public Function IsSameHokenShubetsu(ByVal row As DataRow) As Boolean
                    ' Compares the kind as stored, without the conversion IsRyoritsuTarget applies
                    ' for rate rows.
                    Return row.Field(Of Integer)("HokenShubetsu") = itemClosure.item.HokenShubetsu
                End Function

                Public Function IsShoyoKojoTarget(ByVal row As DataRow) As Boolean
                    Return komokuZokuseiCode = NullReplace.NStr(row("KoumokuZokuseiCode")) AndAlso _
                           parent.logic.IsStartEndYmdRange(itemClosure.item.Shikyubi, row)
                End Function

                Public Function IsHokenTarget(ByVal row As DataRow) As Boolean
                    Return 0 = row.Field(Of Integer)("JigyoshoID") AndAlso _
                           parent.logic.IsStartEndYmdRange(itemClosure.item.Shikyubi, row)
                End Function

                Public Function IsKoyouRyoritsuTarget(ByVal row As DataRow) As Boolean
                    Return jigyoshoKbn = row.Field(Of String)("JigyoshoKbn") AndAlso _
                           parent.logic.IsStartEndYmdRange(itemClosure.item.Shikyubi, row)
                End Function
            End Class
        End Class
    End Class

    ''' <summary>
    ''' Holds the settings and output tables for the income-tax step; shikyuYmd is the date used for
    ''' the validity checks and zengetsuOffset shifts which earlier month counts as previous.
    ''' </summary>
    Friend Class ZeiCalcClosure
        Public zeiHasuShori As String
        Public shoyoKikanTsukisu As Integer
        Public bunkatsuTsukisu As Integer
        Public kojoHasuShori As String
        Public shoyoZeiCalc As CNkyShoyoZeiCalcData
        Public nkyShainInfo As NkyShainInfoData.M_NkyShainInfoDataTable
        Public tonenMaxTsukiTable As DataTable
        Public zennenMaxTsukiTable As DataTable
        Public shikyuYmd As String
        Public zengetsuOffset As Integer
        Public logic As NkyShoyoCalcLogic

        Public Function IsKomokuZokusei007(ByVal row As DataRow) As Boolean
            ' The validity check runs first, so rows outside the shikyuYmd range are rejected
            ' before their code is read.
            Return logic.IsTekiyoRange(shikyuYmd, row) AndAlso _
                   "007".Equals(NullReplace.NStr(row("KoumokuZokuseiCode")))
        End Function

        Public Sub AddTonenMaxTsuki(ByVal item As TonenMaxTsuki(Of Integer, Integer, Integer))
            Dim row As DataRow = tonenMaxTsukiTable.NewRow()
            row.BeginEdit()
            row("MaxTsuki") = item.MaxTsuki
            row("Kai") = item.Kai
            row("KanriID") = item.KanriID
            row.EndEdit()
            tonenMaxTsukiTable.Rows.Add(row)
        End Sub

        Public Function IsTonenTargetMonth(ByVal item As CalcTonenMeisai(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)) As Boolean
            ' Takes the first of the payment month, goes back zengetsuOffset months and one day;
            ' for a July payment, offset 0 gives June 30 (month 6) and offset 1 gives May 31
            ' (month 5).
            Dim zengetsuMatsu As Date = New Date(item.calc.Shikyubi.Year, item.calc.Shikyubi.Month, 1).AddMonths(0 - zengetsuOffset).AddDays(-1)
            ' Only months 1 to 11 - zengetsuOffset count as current-year; a February payment with
            ' offset 1 lands on December 31, month 12, and is left to IsZennenTargetMonth.
            Return zengetsuMatsu.Month = item.tonenMeisai.Tsuki AndAlso _
                   1 <= item.tonenMeisai.Tsuki AndAlso _
                   item.tonenMeisai.Tsuki <= 11 - zengetsuOffset
        End Function

        Public Sub AddZennenMaxTsuki(ByVal item As ZennenMaxTsuki(Of Integer, Integer, Integer, Integer))
            Dim row As DataRow = zennenMaxTsukiTable.NewRow()
            row.BeginEdit()
            row("MaxTsuki") = item.MaxTsuki
            row("Kai") = item.Kai
            row("KanriID") = item.KanriID
            row("ZennenKanriID") = item.ZennenKanriID
            row.EndEdit()
            zennenMaxTsukiTable.Rows.Add(row)
        End Sub

        Public Function SelectShainZennenKanriID(ByVal calc As NkyShoyoCalcData.T_NkyShoyoCalcRow) As Integer
            Return logic.GetShainZennenKanriID(calc.NaibuID, calc.KanriID, nkyShainInfo)
        End Function

        Public Function IsZennenTargetMonth(ByVal item As CalcZennenMeisai(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow)) As Boolean
            Dim zengetsuMatsu As Date = New Date(item.calc.Shikyubi.Year, item.calc.Shikyubi.Month, 1).AddMonths(0 - zengetsuOffset).AddDays(-1)
            ' Accepts only months 12 - zengetsuOffset to 12, the months the calculation above
            ' reaches when it wraps into the prior year; with offset 0 and a January payment that
            ' is month 12.
            Return zengetsuMatsu.Month = item.zennenMeisai.Tsuki AndAlso _
                   12 - zengetsuOffset <= item.zennenMeisai.Tsuki AndAlso _
                   item.zennenMeisai.Tsuki <= 12
        End Function

        Public Sub AddZeiCalcRow(ByVal item As ZeiCalcItem(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow, IEnumerable(Of NkyShainInfoData.M_NkyShainInfoRow), NkyShainInfoData.M_NkyShainInfoRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of DataRow), DataRow))
            Dim heikinKazei As Decimal
            ' A current-year row whose KazeiTaisho is null counts as absent, so the prior-year
            ' figures are used even though the row exists.
            Dim tonenNashi As Boolean = item.leftTonenMax Is Nothing OrElse item.leftTonenMax("KazeiTaisho") Is DBNull.Value
            Dim zennenNashi As Boolean = item.leftZennenMax Is Nothing OrElse item.leftZennenMax("KazeiTaisho") Is DBNull.Value
            Dim togetsuKazei As Decimal
            Dim tonenZengetsuKazei As Decimal = 0D
            If item.leftTonenMax IsNot Nothing Then
                tonenZengetsuKazei = NullReplace.NDec(item.leftTonenMax("KazeiTaisho")) - NullReplace.NDec(item.leftTonenMax("ShahoKei"))
            End If
            Dim zennenZengetsuKazei As Decimal = 0D
            If item.leftZennenMax IsNot Nothing Then
                zennenZengetsuKazei = NullReplace.NDec(item.leftZennenMax("KazeiTaisho")) - NullReplace.NDec(item.leftZennenMax("ShahoKei"))
            End If
            ' The taxable base for this payment is KazeiTaisho less the social-insurance total.
            togetsuKazei = item.calc.KazeiTaisho - item.calc.ShahoKei
            Dim zeiCalc As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcRow = shoyoZeiCalc.C_NkyShoyoZeiCalc.NewC_NkyShoyoZeiCalcRow()
            zeiCalc.BeginEdit()
            zeiCalc.Tsuki = item.calc.Tsuki
            zeiCalc.Kai = item.calc.Kai
            zeiCalc.KanriID = item.calc.KanriID
            ' CObj gives both branches one type, so a missing employee row stores an empty string.
            zeiCalc.NZeigakuhyoKbn = If(item.leftShain Is Nothing, String.Empty, CObj(item.leftShain.NZeigakuhyoKbn))
            Dim togetsuKazeiTaisho As Decimal
            Dim shotokuSanshutsuKbn As String = "0"
            ' The base is the current-year previous-month amount, or the prior-year one when
            ' tonenNashi; class "2" when no base exists or it is zero or less, "1" when ten times
            ' the base is below this payment's base, else "0".
            If tonenNashi Then
                If zennenNashi Then
                    shotokuSanshutsuKbn = "2"
                ElseIf zennenZengetsuKazei <= 0D Then
                    shotokuSanshutsuKbn = "2"
                ElseIf zennenZengetsuKazei * 10D < togetsuKazei Then
                    shotokuSanshutsuKbn = "1"
                Else
                    shotokuSanshutsuKbn = "0"
                End If
            ElseIf tonenZengetsuKazei <= 0D Then
                shotokuSanshutsuKbn = "2"
            ElseIf tonenZengetsuKazei * 10D < togetsuKazei Then
                shotokuSanshutsuKbn = "1"
            Else
                shotokuSanshutsuKbn = "0"
            End If
            zeiCalc.ShotokuSanshutsuKbn = shotokuSanshutsuKbn
            ' Records whichever previous-month base the class decision used, with its tax taken
            ' from the same row below.
            zeiCalc.ZengetsuKazeiTaisho = If(tonenNashi, zennenZengetsuKazei, tonenZengetsuKazei)
            Dim zengetsuZeigaku As Decimal = 0D
            If tonenNashi Then
                zengetsuZeigaku = If(item.leftZennenMax IsNot Nothing, NullReplace.NDec(item.leftZennenMax("ShotokuZei")), 0D)
            Else
                zengetsuZeigaku = If(item.leftTonenMax IsNot Nothing, NullReplace.NDec(item.leftTonenMax("ShotokuZei")), 0D)
            End If
            zeiCalc.ZengetsuZeigaku = zengetsuZeigaku
            togetsuKazeiTaisho = 0D
            ' bunkatsuTsukisu must be nonzero or the Decimal division throws; 2500000 over 6 is
            ' 416666.67, rounded down to 416666.
            heikinKazei = Framework.Library.Math.RoundDown(togetsuKazei / CDec(bunkatsuTsukisu), 0)
            ' This chain mirrors the class decision above and must change with it: class "2" uses
            ' the average, class "1" adds the base (416666 + 200000 = 616666), class "0" uses 0.
            If tonenNashi Then
                If zennenNashi Then
                    togetsuKazeiTaisho = heikinKazei
                ElseIf zennenZengetsuKazei <= 0D Then
                    togetsuKazeiTaisho = heikinKazei
                ElseIf zennenZengetsuKazei * 10D < togetsuKazei Then
                    togetsuKazeiTaisho = heikinKazei + zennenZengetsuKazei
                Else
                    togetsuKazeiTaisho = 0D
                End If
            ElseIf tonenZengetsuKazei <= 0D Then
                togetsuKazeiTaisho = heikinKazei
            ElseIf tonenZengetsuKazei * 10D < togetsuKazei Then
                togetsuKazeiTaisho = heikinKazei + tonenZengetsuKazei
            Else
                togetsuKazeiTaisho = 0D
            End If
            zeiCalc.TogetsuKazeiTaisho = togetsuKazeiTaisho
            zeiCalc.ShoyoKikanTsukisu = shoyoKikanTsukisu
            zeiCalc.Fuyosu = item.calc.Fuyosu
            ' A deduction rounding of "3" defers to the tax rounding setting; any other value is
            ' used as is.
            zeiCalc.HasuShori = If("3".Equals(kojoHasuShori), zeiHasuShori, kojoHasuShori)
            ' Rate, amount and formula are stored as zero or null, as this method computes only
            ' the base amounts.
            zeiCalc.ShotokuZeiRitsu = 0D
            zeiCalc.Zeigaku = 0D
            zeiCalc.SetKoumokuKeisanShikiNull()
            zeiCalc.EndEdit()
            shoyoZeiCalc.C_NkyShoyoZeiCalc.Rows.Add(zeiCalc)
        End Sub

        Public Function IsShainInfoTekiyo(ByVal shain As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
            ' Uses the overload taking explicit start and end dates from the employee row, checked
            ' against shikyuYmd.
            Return logic.IsTekiyoRange(shikyuYmd, shain.StartYmd, shain.EndYmd)
        End Function
    End Class

    Partial Friend Class DensankiTokureiClosure
        ''' <summary>
        ''' Only the output dataset for this step is held here.
        ''' </summary>
        Public shoyoDensankiTokureiCalc As CNkyShoyoDensankiTokureiCalcData
    End Class

End Class

' Builds year-end income tax recalculation records by comparing each month's income tax for the
' current year against the prior year, over the months of a 6- or 12-month period. Two scratch
' tables are cloned from one column template. Each is filled with monthly tax sums from the pay
' detail rows and then reduced in place by the matching deduction amounts. A final query links the
' calculation rows, first-round judgment rows and employee history to both tables. For each
' pairing where the prior-year figure does not exceed the current one or is negative, it adds one
' zero-amount record. The order matters: each scratch table must be filled and reduced before the
' final join reads its ShotokuZei values.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Common.Data.CmnMasterInfoData
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region " 年末調整用：所得税額再計算用データを作成する処理 "
    ''' <summary>
    ''' 所得税額再計算用データを作成する処理
    ''' </summary>
    Private Function CreateShotokuzeiCalcData(ByVal tekiyoDate As String _
                                                , ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
                                                , ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable _
                                                , ByVal tokureiYokugetsu As Integer _
                                                , ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable _
                                                , ByVal shoyoKojoData As NkyShoyoKojoData.M_NkyShoyoKojoDataTable _
                                                , ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable _
                                                , ByVal kyuyoMeisaiKojoTonenData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                                , ByVal kyuyoMeisaiKojoZennenData As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoDataTable _
                                                , ByVal kyuyoMeisaiTonenData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                                , ByVal kyuyoMeisaiZennenData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable _
                                                ) As CNkyShoyoZeiCalcData
        '一人当たりの最大月額所得税額の計算データの作成
        Dim shoyoZeiCalcData As New CNkyShoyoZeiCalcData
        ' basicInfoData must hold at least one row, since only the first row is read and indexing
        ' an empty typed table throws. A KojoHasuShori of "1" turns on the Kai selection by month
        ' in the current-year pass.
        Dim kojoHasuShori As String = basicInfoData(0).KojoHasuShori
        Dim shoyoKikanTsukisu As Integer = basicInfoData(0).ShoyoKikanTsukisu
        ' Turns the configured period into 6 or 12. For example, 3 or 6 gives 6, while 7 or 12
        ' gives 12. Only calculation rows whose Kikan equals this value take part in either year's
        ' sums.
        Dim tsuki As Integer = If(shoyoKikanTsukisu <= 6, 6, 12)

        Dim tokureiKojoHasuShori = (From kojo In shoyoKojoData _
                                    Where kojo("ShoyoKojoKomokuID") = C_NENMATSUCHOSEI_KOJOKOMOKU_ID_TOKUTEIRYO _
                                    Select CStr(kojo("KojoHasuShori"))).FirstOrDefault

        'それぞれの提出サイクルについて、当年の最大月額所得税額を求める。
        Dim subMaxTsukiData As New DataTable
        ' Column template only; it never receives rows itself. Both year tables are cloned from
        ' it, so a column added here appears in each.
        With subMaxTsukiData.Columns
            .AddRange(New DataColumn() _
              {New DataColumn("MaxTsuki", Type.GetType("System.Int32")) _
             , New DataColumn("Kai", Type.GetType("System.Int32")) _
             , New DataColumn("KanriID", Type.GetType("System.Int32")) _
             , New DataColumn("KazeiTaisho", Type.GetType("System.Decimal")) _
             , New DataColumn("ShahoKei", Type.GetType("System.Decimal")) _
             , New DataColumn("ShotokuZei", Type.GetType("System.Decimal")) _
             })
        End With

        'それぞれの提出サイクルについて、前年の最大月額所得税額を求め、当年の額と比較する。
        Dim subTonenMaxTsukiData As DataTable
        Dim subZennenMaxTsukiData As DataTable
        ' Clone copies the columns but no rows, so the current-year table starts empty.
        subTonenMaxTsukiData = subMaxTsukiData.Clone
        subTonenMaxTsukiData.TableName = "subTonenMaxTsukiData"

        '当年分の処理
        Call (From calcData In shoyoCalcData _
              Join meisai In kyuyoMeisaiTonenData _
               On calcData.Tsuki Equals CInt(Mid(meisai.KyuyoTaishoNen _
                                                 , 5 _
                                                 , 2)) _
              Where calcData.Kikan = tsuki _
              Group By MaxTsuki = calcData.Tsuki, meisai.KanriID _
              Into subGroupTonen = Group _
              Select MaxTsuki, KanriID _
                   , ShotokuZei = CInt(subGroupTonen.Sum(Function(row) row.meisai.ShotokuzeiGaku))).ToList.ForEach(Sub(tonenData)
                                                                                                                        ' Each group reaching here is one month and one
                                                                                                                        ' KanriID among calculation rows of the chosen
                                                                                                                        ' period, with its income tax summed and converted
                                                                                                                        ' to Integer. The month comes from characters 5-6 of
                                                                                                                        ' KyuyoTaishoNen, so a value beginning 202407 gives
                                                                                                                        ' 7. With KojoHasuShori "1" the loop runs Kai from 1
                                                                                                                        ' to tsuki \ 6, which is 1 for a 6-month period and
                                                                                                                        ' 2 for a 12-month one. Otherwise it runs once, with
                                                                                                                        ' Kai 1.
                                                                                                                        For tonenKai As Integer = 1 To If(kojoHasuShori = "1", tsuki \ 6, 1)
                                                                                                                            ' A group is added at most once. With KojoHasuShori
                                                                                                                            ' "1" it is added only when Kai equals MaxTsuki Mod
                                                                                                                            ' 6 + 1. For a 12-month period, months 6 and 12 give
                                                                                                                            ' Kai 1 and months 1 and 7 give Kai 2, while month 3
                                                                                                                            ' gives 4, which is beyond the loop, so no row is
                                                                                                                            ' added. For a 6-month period only months 6 and 12
                                                                                                                            ' qualify. Otherwise every group is added with Kai
                                                                                                                            ' 1.
                                                                                                                            If tonenKai = If(kojoHasuShori = "1" _
                                                                                                                                             , tonenData.MaxTsuki Mod 6 + 1 _
                                                                                                                                             , 1) Then
                                                                                                                                Dim subData = subTonenMaxTsukiData.NewRow
                                                                                                                                subData.Item("MaxTsuki") = tonenData.MaxTsuki
                                                                                                                                subData.Item("Kai") = tonenKai
                                                                                                                                subData.Item("KanriID") = tonenData.KanriID
                                                                                                                                ' The taxable base and social insurance columns are
                                                                                                                                ' not computed anywhere in this method and stay zero
                                                                                                                                ' in both scratch tables.
                                                                                                                                subData.Item("KazeiTaisho") = 0
                                                                                                                                subData.Item("ShahoKei") = 0
                                                                                                                                ' This is the starting value; the next query
                                                                                                                                ' subtracts deduction amounts from it in place.
                                                                                                                                subData.Item("ShotokuZei") = tonenData.ShotokuZei
                                                                                                                                subTonenMaxTsukiData.Rows.Add(subData)
                                                                                                                            End If
                                                                                                                        Next
                                                                                                                    End Sub)
        ' Sets every added row to Unchanged before the table is queried and edited.
        subTonenMaxTsukiData.AcceptChanges()

        ' Each max row is matched to its detail rows by month, Kai and KanriID, and then to
        ' deduction rows by year (characters 1-4), month and KanriID. Deduction rows with a null
        ' Kingaku are dropped first, so the CDec below never receives DBNull, which would throw.
        ' The trailing From makes this an inner join, so a max row with no deductions keeps its
        ' summed tax unchanged.
        Call (From maxTsukiRow In subTonenMaxTsukiData _
              Join meisai In kyuyoMeisaiTonenData _
               On CInt(maxTsukiRow("MaxTsuki")) Equals CInt(Mid(meisai.KyuyoTaishoNen _
                                                                 , 5 _
                                                                 , 2)) _
               And CInt(maxTsukiRow("Kai")) Equals meisai.Kai _
               And CInt(maxTsukiRow("KanriID")) Equals meisai.KanriID _
              Group Join kojo In (From meisaiKojo In kyuyoMeisaiKojoTonenData _
                                  Where Not meisaiKojo.IsNull("Kingaku")) _
               On CInt(Mid(meisai.KyuyoTaishoNen _
                           , 1 _
                           , 4)) Equals CInt(kojo("TorokuNen")) _
               And CInt(Mid(meisai.KyuyoTaishoNen _
                            , 5 _
                            , 2)) Equals CInt(kojo("TorokuTsuki")) _
               And meisai.KanriID Equals CInt(kojo("KanriID")) _
              Into kojoGroup = Group _
              From kojoRow In kojoGroup).ToList.ForEach(Sub(kojoData)
                                                            ' Subtracts in place through the DataRow reference,
                                                            ' once per joined deduction row. ToList has already
                                                            ' gathered every pair, so these edits do not disturb
                                                            ' the query. For example, 12000 with deductions of
                                                            ' 500 and 300 becomes 11200.
                                                            kojoData.maxTsukiRow.Item("ShotokuZei") = _
                                                             CDec(kojoData.maxTsukiRow.Item("ShotokuZei")) _
                                                             - CDec(kojoData.kojoRow.Item("Kingaku"))
                                                        End Sub)

        subTonenMaxTsukiData.AcceptChanges()

        '前年分の処理
        subZennenMaxTsukiData = subMaxTsukiData.Clone
        subZennenMaxTsukiData.TableName = "subZennenMaxTsukiData"
        ' ZennenKanriID holds the same value as KanriID. The final query uses it as the key that
        ' pairs prior-year rows only with current-year rows of the same KanriID.
        subZennenMaxTsukiData.Columns.Add(New DataColumn("ZennenKanriID", Type.GetType("System.Int32")))

        ' Unlike the current-year pass, this grouping keeps Kai from the detail rows and applies
        ' no KojoHasuShori filter. As a result, every month, Kai and KanriID combination within
        ' the period gets its own row.
        Call (From calcData In shoyoCalcData _
              Join zenMeisai In kyuyoMeisaiZennenData _
               On calcData.Tsuki Equals CInt(Mid(zenMeisai.KyuyoTaishoNen _
                                                 , 5 _
                                                 , 2)) _
              Where calcData.Kikan = tsuki _
              Group By MaxTsuki = calcData.Tsuki, zenMeisai.Kai, zenMeisai.KanriID _
              Into subGroupZennen = Group _
              Select MaxTsuki, Kai, KanriID _
                   , ShotokuZei = CInt(subGroupZennen.Sum(Function(row) row.zenMeisai.ShotokuzeiGaku))).ToList.ForEach(Sub(zennenData)
                                                                                                                           Dim subData = subZennenMaxTsukiData.NewRow
                                                                                                                           subData.Item("MaxTsuki") = zennenData.MaxTsuki
                                                                                                                           subData.Item("Kai") = zennenData.Kai
                                                                                                                           subData.Item("KanriID") = zennenData.KanriID
                                                                                                                           subData.Item("KazeiTaisho") = 0
                                                                                                                           subData.Item("ShahoKei") = 0
                                                                                                                           subData.Item("ShotokuZei") = zennenData.ShotokuZei
                                                                                                                           subData.Item("ZennenKanriID") = zennenData.KanriID
                                                                                                                           subZennenMaxTsukiData.Rows.Add(subData)
                                                                                                                       End Sub)
        subZennenMaxTsukiData.AcceptChanges()

        ' This is the same deduction pass as for the current year, but it uses the prior-year
        ' detail and deduction rows. Null Kingaku rows are excluded for the same reason as before.
        Call (From zenMaxTsukiRow In subZennenMaxTsukiData _
              Join zenMeisai In kyuyoMeisaiZennenData _
               On CInt(zenMaxTsukiRow("MaxTsuki")) Equals CInt(Mid(zenMeisai.KyuyoTaishoNen _
                                                                    , 5 _
                                                                    , 2)) _
               And CInt(zenMaxTsukiRow("Kai")) Equals zenMeisai.Kai _
               And CInt(zenMaxTsukiRow("KanriID")) Equals zenMeisai.KanriID _
              Group Join zenKojo In (From meisaiKojo In kyuyoMeisaiKojoZennenData _
                                     Where Not meisaiKojo.IsNull("Kingaku")) _
               On CInt(Mid(zenMeisai.KyuyoTaishoNen _
                           , 1 _
                           , 4)) Equals CInt(zenKojo("TorokuNen")) _
               And CInt(Mid(zenMeisai.KyuyoTaishoNen _
                            , 5 _
                            , 2)) Equals CInt(zenKojo("TorokuTsuki")) _
               And zenMeisai.KanriID Equals CInt(zenKojo("KanriID")) _
              Into zenKojoGroup = Group _
              From zenKojoRow In zenKojoGroup).ToList.ForEach(Sub(zenKojoData)
                                                                  ' As in the current-year pass, each joined deduction
                                                                  ' row reduces the prior-year tax once, in place. For
                                                                  ' example, 8000 minus 1000 leaves 7000.
                                                                  zenKojoData.zenMaxTsukiRow.Item("ShotokuZei") = _
                                                                   CDec(zenKojoData.zenMaxTsukiRow.Item("ShotokuZei")) _
                                                                   - CDec(zenKojoData.zenKojoRow.Item("Kingaku"))
                                                              End Sub)

        subZennenMaxTsukiData.AcceptChanges()

        ' Only calc rows with Kai 1 get through, because the judgment rows are filtered to Kai
        ' 1 and joined on Kai. Each Group Join followed by From works as an inner join, so an
        ' employee with no history row dated on or before tekiyoDate, or with no row for that
        ' month in either max table, gets no record. The max tables are matched on the month
        ' in characters 5-6 of TekiyoBi, and each this-year row is paired only with prior-year
        ' rows of the same KanriID for that month, so one employee can get one record for each
        ' such pair.
        Call (From calcData In shoyoCalcData _
              Join calcHantei In (From hantei In kakotsukiData _
                                  Where hantei.Kai = 1) _
               On calcData.Nen Equals calcHantei.Nen _
               And calcData.ShainCode Equals calcHantei.ShainCode _
               And calcData.Kai Equals calcHantei.Kai _
              Group Join shainInfo In (From shain In shainInfoData _
                                       Where shain.TekiyoBi <= tekiyoDate) _
               On calcData.ShainCode Equals shainInfo.ShainCode _
              Into shainInfoGroup = Group _
              From shainInfoRow In shainInfoGroup _
              Group Join tonenRow In subTonenMaxTsukiData _
               On CInt(Mid(shainInfoRow.TekiyoBi _
                           , 5 _
                           , 2)) Equals CInt(tonenRow("MaxTsuki")) _
              Into tonenGroup = Group _
              From tonenMaxRow In tonenGroup _
              Group Join zennenRow In subZennenMaxTsukiData _
               On CInt(Mid(shainInfoRow.TekiyoBi _
                           , 5 _
                           , 2)) Equals CInt(zennenRow("MaxTsuki")) _
               And CInt(tonenMaxRow("KanriID")) Equals CInt(zennenRow("ZennenKanriID")) _
              Into zennenGroup = Group _
              From zennenMaxRow In zennenGroup).ToList.ForEach(Sub(shainCodeTable)
                                                                   ' Adds a record when the prior-year tax is not above
                                                                   ' this year's, or is below zero. For example, prior
                                                                   ' 8000 and current 9000 adds one, while prior 10000
                                                                   ' and current 9000 does not. Prior -200 adds one
                                                                   ' even when the current figure is lower still. Or
                                                                   ' evaluates both sides, which here only costs a
                                                                   ' second conversion.
                                                                   If CDec(shainCodeTable.zennenMaxRow("ShotokuZei")) <= CDec(shainCodeTable.tonenMaxRow("ShotokuZei")) _
                                                                      Or CDec(shainCodeTable.zennenMaxRow("ShotokuZei")) < 0 Then
                                                                       ' The row found here cannot be Nothing, because
                                                                       ' shainInfoRow comes from the same table with the
                                                                       ' same code and date filter. It is the latest history
                                                                       ' row for the code dated on or before tekiyoDate.
                                                                       Dim bushoRireki = (From shainInfo In shainInfoData _
                                                                              Where shainInfo.ShainCode = shainCodeTable.shainInfoRow.ShainCode _
                                                                              AndAlso shainInfo.TekiyoBi <= tekiyoDate _
                                                                              Order By shainInfo.TekiyoBi Descending).FirstOrDefault
                                                                       ' The record copies its key and history fields from
                                                                       ' the latest history row. Tsuki is 0, Kai is 1 and
                                                                       ' every amount is zero, so the comparison result is
                                                                       ' carried by whether the record exists, not by a
                                                                       ' figure.
                                                                       Dim kyuyoData = shoyoZeiCalcData.C_NkyShoyoZeiCalc.NewC_NkyShoyoZeiCalcRow
                                                                       With kyuyoData
                                                                           .Nen = shainCodeTable.calcData.Nen
                                                                           .Tsuki = 0
                                                                           .Kai = 1
                                                                           .ShainCode = bushoRireki.ShainCode
                                                                           .Mokuteki = bushoRireki.Mokuteki
                                                                           .TekiyoBi = bushoRireki.TekiyoBi
                                                                           .TekiyoLastDay = bushoRireki.TekiyoLastDay
                                                                           .BushoCode = bushoRireki.BushoCode
                                                                           .KaishaCode = bushoRireki.KaishaCode
                                                                           .IdoShubetsu = bushoRireki.IdoShubetsu
                                                                           .AyuminashiKanzanZumi = ""
                                                                           .KazeiKyuyoTaishoGaku = 0
                                                                           .ShahokenryoKei = 0
                                                                           .TekiyoGaiKyuyoGaku = 0
                                                                           .iwgKanzanGaku = 0
                                                                           .JyunkinKanzanGaku = 0
                                                                           .ShotokuzeiGaku = 0
                                                                           .JiganKanzanZumi = ""
                                                                           .TsukiEndDate1 = "*"
                                                                           .TsukiEndDate16 = "*"
                                                                           .KanriID = 0
                                                                           .ShokoRitsu = 0
                                                                       End With
                                                                       ' Nothing checks for an existing record first, so
                                                                       ' each pairing that passes for the same employee
                                                                       ' adds its own row.
                                                                       shoyoZeiCalcData.C_NkyShoyoZeiCalc.AddC_NkyShoyoZeiCalcRow(kyuyoData)
                                                                   End If
                                                               End Sub)

        ' Marks the new rows Unchanged, so a caller using GetChanges or RowState sees no pending
        ' additions.
        shoyoZeiCalcData.C_NkyShoyoZeiCalc.AcceptChanges()
        ' Releases the scratch tables, which nothing else in this method references.
        subZennenMaxTsukiData = Nothing
        subTonenMaxTsukiData = Nothing

        ' The result can be empty when no pairing passes the comparison or when any of the inner
        ' joins finds no match.
        Return shoyoZeiCalcData
    End Function
#End Region

End Class

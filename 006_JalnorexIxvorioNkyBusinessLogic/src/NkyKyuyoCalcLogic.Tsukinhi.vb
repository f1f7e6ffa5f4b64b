' Derives one HikazeiTsukinhi amount for each calcShikyuData row that has matching kakotsukiData
' and calcData rows, keyed by KanriID, NendoKaisu and Tsuki. UpdateTsukinhi first sums
' TeikiShikyuGaku and HikazeiShikyuGaku from calcData into a scratch table, one row per count,
' month and KanriID. It does this for the current masters and then for the previous-year masters,
' and it rounds through FormatHasuShori unless the base rounding setting is 0. Copies taken before
' the previous-year rows are added serve the one- and two-month-back joins, while the full table
' serves the same-month and previous-count lookups. Each pay item code then picks its own formula
' (Z11, B11, K99 or the rest), and the result is scaled by Rate01 and the item's ShohizeiKbn
' before it is written out.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase


#Region "月次計算取得メソッド"

    ''' <summary>
    ''' 月次計算取得
    ''' </summary>
    ''' <param name="tekiyoDate">適用日付(yyyyMMdd)</param>
    ''' <param name="basicInfoData">基本情報データ</param>
    ''' <param name="tsukinTeikiData">月次マスタを格納したデータ</param>
    ''' <param name="tsukinTeikiZennenData">月次マスタ(前年度)を格納したデータ</param>
    ''' <param name="calcData">月次計算対象データ(計算対象)</param>
    ''' <param name="kyuyoShikyuData">給与支給マスタデータ</param>
    ''' <param name="kakotsukiData">過去の給与計算結果データ</param>
    ''' <param name="calcShikyuData">月毎の給与額を格納したデータ</param>
    ''' <param name="tsukinKbnData">金額の端数設定区分を格納したデータ</param>
    ''' <param name="shainInfoData">社員情報</param>
    ''' <param name="calcKintaiData">給与計算時点の勤怠情報</param>
    ''' <returns>給与計算データ・数値</returns>
    Private Function UpdateTsukinhi(ByVal tekiyoDate As String, _
                                    ByVal calcShikyuData As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuDataTable, _
                                    ByVal kakotsukiData As CNkyKyuyoCalcHanteiData.C_NkyKyuyoCalcHanteiDataTable, _
                                    ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable, _
                                    ByVal calcKintaiData As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiDataTable, _
                                    ByVal tsukinTeikiData As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable, _
                                    ByVal tsukinTeikiZennenData As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiDataTable, _
                                    ByVal calcData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiDataTable, _
                                    ByVal basicInfoData As NkyBasicInfoData.M_NkyBasicInfoDataTable, _
                                    ByVal kyuyoShikyuData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuDataTable, _
                                    ByVal tsukinKbnData As NkyTsukinKbnData.M_NkyTsukinKbnDataTable) As CNkyTsukinhiHikazeiCalcData.C_NkyTsukinhiHikazeiCalcDataTable

        ' Scratch table holding one row per count (Kai), month (Tsuki) and KanriID, with the
        ' summed TeikiShikyu and Hikazei amounts; the later joins and lookups read it by these
        ' three keys.
        Dim calcTsukinData As New DataTable
        calcTsukinData.Columns.Add("Tsuki", GetType(Integer))
        calcTsukinData.Columns.Add("Kai", GetType(Integer))
        calcTsukinData.Columns.Add("KanriID", GetType(Integer))
        calcTsukinData.Columns.Add("TeikiShikyu", GetType(Decimal))
        calcTsukinData.Columns.Add("Hikazei", GetType(Decimal))

        ' The ShikyuKoumokuName of the Z01 pay item is passed as the first argument to
        ' FormatHasuShori. First throws if kyuyoShikyuData has no Z01 row, so the method fails
        ' before any total is built.
        Dim shikyuHasuShori As String = kyuyoShikyuData.AsEnumerable.Where(Function(a) a.Field(Of String)("ShikyuKoumokuCode") = "Z01").Select(Function(a) a.Field(Of String)("ShikyuKoumokuName")).First

        ' Only the first base-info row is read, and an empty table throws. A Nothing value makes
        ' each "= 0" test below yield Nothing, which If treats as False, so the rounding branch is
        ' taken.
        Dim shikyuHasuShoriKbn As Decimal? = basicInfoData(0).ShikyuHasuShori

        ' The join uses NendoKaisu and KanriID, so each calcData row counts once for every
        ' master row of that employee with the same NendoKaisu and an end date equal to MaxDate. With two such master
        ' rows, 8,000 sums to 16,000. The shainInfoData join keeps only KanriIDs found there,
        ' and a duplicate KanriID multiplies the sums the same way.
        Dim groupedData = From _
                          tsukinTeiki In tsukinTeikiData _
                          Join _
                          kyuyoMeisai In calcData _
                          On _
                          tsukinTeiki.NendoKaisu Equals kyuyoMeisai.NendoKaisu _
                          And tsukinTeiki.KanriID Equals kyuyoMeisai.KanriID _
                          Join _
                          shainInfo In shainInfoData _
                          On _
                          kyuyoMeisai.KanriID Equals shainInfo.KanriID _
                          Where tsukinTeiki.TekiyoEndYMD = MaxDate _
                          Group By _
                          tsukinTeiki.NendoKaisu, kyuyoMeisai.Tsuki, kyuyoMeisai.KanriID _
                          Into Group _
                          Select NendoKaisu, Tsuki, KanriID, _
                          TeikiShikyuGaku = Group.Sum(Function(r) r.kyuyoMeisai.TeikiShikyuGaku), _
                          Hikazeigaku = Group.Sum(Function(r) r.kyuyoMeisai.HikazeiShikyuGaku)

        'データの作成
        groupedData.ToList.ForEach(Sub(data)
                                       ' Kai takes the grouped NendoKaisu, so the scratch table
                                       ' keys on the count under a different column name than
                                       ' calcShikyuData and calcData do.
                                       Dim rowBuf As DataRow = calcTsukinData.NewRow
                                       rowBuf.Item("Tsuki") = data.Tsuki
                                       rowBuf.Item("Kai") = data.NendoKaisu
                                       rowBuf.Item("KanriID") = data.KanriID
                                       '端数処理区分によって切り替え
                                       If shikyuHasuShoriKbn = 0 Then
                                           '行わない場合

                                           rowBuf.Item("TeikiShikyu") = data.TeikiShikyuGaku
                                           rowBuf.Item("Hikazei") = data.Hikazeigaku

                                       Else
                                           ' FormatHasuShori rounds by the Z01 mode, and Fix then
                                           ' drops any fraction left, truncating toward zero:
                                           ' 1,234.6 becomes 1,234 and -1,234.6 becomes -1,234.
                                           rowBuf.Item("TeikiShikyu") = Fix(FormatHasuShori(shikyuHasuShori, data.TeikiShikyuGaku, 0))
                                           rowBuf.Item("Hikazei") = Fix(FormatHasuShori(shikyuHasuShori, data.Hikazeigaku, 0))

                                       End If
                                       calcTsukinData.Rows.Add(rowBuf)
                                   End Sub)
        ' The rows of this block, before the previous year's are added, serve the
        ' previous-month lookups.
        Dim tsukinCalcData1 As DataTable = calcTsukinData.Copy
        ' Two separate copies are needed because each is joined at a different month offset and
        ' later receives its own rows in the loop.
        Dim tsukinCalcData2 As DataTable = calcTsukinData.Copy
        'データの作成
        Dim groupedDataZennen = From _
                          tsukinTeiki In tsukinTeikiZennenData _
                          Join _
                          kyuyoMeisai In calcData _
                          On _
                          tsukinTeiki.NendoKaisu Equals kyuyoMeisai.NendoKaisu _
                          And tsukinTeiki.KanriID Equals kyuyoMeisai.KanriID _
                          Join _
                          shainInfo In shainInfoData _
                          On _
                          kyuyoMeisai.KanriID Equals shainInfo.KanriID _
                          Where tsukinTeiki.TekiyoEndYMD = MaxDate _
                          Group By _
                          tsukinTeiki.NendoKaisu, kyuyoMeisai.Tsuki, kyuyoMeisai.KanriID _
                          Into Group _
                          Select NendoKaisu, Tsuki, KanriID, _
                          TeikiShikyuGaku = Group.Sum(Function(r) r.kyuyoMeisai.TeikiShikyuGaku), _
                          Hikazeigaku = Group.Sum(Function(r) r.kyuyoMeisai.HikazeiShikyuGaku)

        'データの作成
        groupedDataZennen.ToList.ForEach(Sub(data)
                                             ' Previous-year rows go into calcTsukinData itself,
                                             ' after the copies, so only the same-month join and
                                             ' the previous-count lookups see them. Both blocks
                                             ' join calcData on NendoKaisu, so when the current
                                             ' and previous-year masters share a count and
                                             ' KanriID, the table holds two rows with the same
                                             ' key.
                                             Dim rowBuf As DataRow = calcTsukinData.NewRow
                                             rowBuf.Item("Tsuki") = data.Tsuki
                                             rowBuf.Item("Kai") = data.NendoKaisu
                                             rowBuf.Item("KanriID") = data.KanriID
                                             '端数処理区分によって切り替え
                                             If shikyuHasuShoriKbn = 0 Then
                                                 '行わない場合

                                                 rowBuf.Item("TeikiShikyu") = data.TeikiShikyuGaku
                                                 rowBuf.Item("Hikazei") = data.Hikazeigaku

                                             Else
                                                 ' Same rounding rule as the current-year block.
                                                 rowBuf.Item("TeikiShikyu") = Fix(FormatHasuShori(shikyuHasuShori, data.TeikiShikyuGaku, 0))
                                                 rowBuf.Item("Hikazei") = Fix(FormatHasuShori(shikyuHasuShori, data.Hikazeigaku, 0))

                                             End If
                                             calcTsukinData.Rows.Add(rowBuf)

                                         End Sub)

        ' Rate01 of the first tsukinKbnData row whose ShohizeiKbn is 0. FirstOrDefault gives 0
        ' when there is none, which removes the rate term from every final amount below.
        Dim tsukinhiKbn As Decimal = (From _
                                kbn In tsukinKbnData _
                                Where _
                                kbn.ShohizeiKbn = 0 _
                                Select _
                                 kbn.Rate01 _
                                ).FirstOrDefault()

        ' Holds the output table; one row is added per joined row, so its keys can repeat.
        Dim calcDataSet As New CNkyTsukinhiHikazeiCalcData

        ' Each calcShikyuData row (a) needs a kakotsukiData row (b) and a calcData row (m) with
        ' the same KanriID, NendoKaisu and Tsuki, and it appears once per such pair. The group
        ' joins are left joins: d is the same month, e is one month back and f is two months back
        ' within the same count, and each is Nothing when absent. A duplicate key in
        ' calcTsukinData or the copies also repeats the row. ToList runs the query once here, so
        ' d, e and f reflect the tables as they stand before the loop.
        Dim calcKyuyoCalcHanteiData = (
            From a In calcShikyuData
            Join b In kakotsukiData On a.Field(Of Integer)("KanriID") Equals b.KanriID _
                And a.Field(Of Integer)("NendoKaisu") Equals b.NendoKaisu _
                And a.Field(Of Integer)("Tsuki") Equals b.Tsuki
            Group Join shain In shainInfoData On b.KanriID Equals shain.KanriID Into shainGroup = Group
            From c In shainGroup.DefaultIfEmpty
            Group Join togetsu In calcTsukinData On a.Field(Of Integer)("KanriID") Equals togetsu.Field(Of Integer)("KanriID") _
                And a.Field(Of Integer)("NendoKaisu") Equals togetsu.Field(Of Integer)("Kai") _
                And a.Field(Of Integer)("Tsuki") Equals togetsu.Field(Of Integer)("Tsuki") Into togetsuGroup = Group
            From d In togetsuGroup.DefaultIfEmpty
            Group Join last1gatsu In tsukinCalcData1 On a.Field(Of Integer)("KanriID") Equals last1gatsu.Field(Of Integer)("KanriID") _
                And a.Field(Of Integer)("NendoKaisu") Equals last1gatsu.Field(Of Integer)("Kai") _
                And a.Field(Of Integer)("Tsuki") - 1 Equals last1gatsu.Field(Of Integer)("Tsuki") Into last1gatsuGroup = Group
            From e In last1gatsuGroup.DefaultIfEmpty
            Group Join last2gatsu In tsukinCalcData2 On a.Field(Of Integer)("KanriID") Equals last2gatsu.Field(Of Integer)("KanriID") _
                And a.Field(Of Integer)("NendoKaisu") Equals last2gatsu.Field(Of Integer)("Kai") _
                And a.Field(Of Integer)("Tsuki") - 2 Equals last2gatsu.Field(Of Integer)("Tsuki") Into last2gatsuGroup = Group
            From f In last2gatsuGroup.DefaultIfEmpty
            Join m In calcData On a.Field(Of Integer)("KanriID") Equals m.KanriID _
                And a.Field(Of Integer)("NendoKaisu") Equals m.NendoKaisu _
                And a.Field(Of Integer)("Tsuki") Equals m.Tsuki
            ).ToList

        '金額の取得(該当行なしは0)
        Dim getKingaku As Func(Of DataRow, String, Decimal) = Function(row, columnName) If(row Is Nothing OrElse row.IsNull(columnName), 0D, CDec(row.Item(columnName)))

        'データの作成
        calcKyuyoCalcHanteiData.ForEach(Sub(data)

                                            ' These rows record the one-month-back and
                                            ' two-month-back amounts; each is created from its own
                                            ' copy so it carries that copy's columns.
                                            Dim rowLast1gatsu As DataRow = tsukinCalcData1.NewRow
                                            Dim rowLast2gatsu As DataRow = tsukinCalcData2.NewRow

                                            ' First row of the same count, KanriID and pay item
                                            ' code with Tsuki below 4 (months 1 to 3). With
                                            ' several such rows, table order decides which one is
                                            ' taken, not the month. Nothing yields 0 through
                                            ' getKingaku.
                                            Dim kyuyoShikyu4gatsuMae As DataRow = calcShikyuData.AsEnumerable _
                                                   .Where(Function(ss1) ss1.Field(Of Integer)("Tsuki") < 4 _
                                                         And ss1.Field(Of Integer)("NendoKaisu") = data.a.Field(Of Integer)("NendoKaisu") _
                                                         And ss1.Field(Of Integer)("KanriID") = data.a.Field(Of Integer)("KanriID") _
                                                         And ss1.Field(Of String)("ShikyuKoumokuCode") = data.a.Field(Of String)("ShikyuKoumokuCode")
                                                         ).FirstOrDefault

                                            ' A Tsuki of 1 looks for month 12 of the previous
                                            ' year (NendoKaisu - 1).
                                            Dim kyuyoShikyu1genzuki As DataRow = calcShikyuData.AsEnumerable _
                                                   .Where(Function(ss1) ss1.Field(Of Integer)("Tsuki") = If(data.a.Field(Of Integer)("Tsuki") = 1, 12, data.a.Field(Of Integer)("Tsuki") - 1) _
                                                         And ss1.Field(Of Integer)("NendoKaisu") = data.a.Field(Of Integer)("NendoKaisu") - If(data.a.Field(Of Integer)("Tsuki") = 1, 1, 0) _
                                                         And ss1.Field(Of Integer)("KanriID") = data.a.Field(Of Integer)("KanriID") _
                                                         And ss1.Field(Of String)("ShikyuKoumokuCode") = data.a.Field(Of String)("ShikyuKoumokuCode")
                                                         ).FirstOrDefault

                                            ' Matches on month, previous count and KanriID.
                                            Dim kyuyoShikyu1gatsuZennen As DataRow = calcTsukinData.AsEnumerable _
                                                   .Where(Function(ss1) ss1.Field(Of Integer)("Tsuki") = 1 _
                                                         And ss1.Field(Of Integer)("Kai") = data.a.Field(Of Integer)("NendoKaisu") - 1 _
                                                         And ss1.Field(Of Integer)("KanriID") = data.a.Field(Of Integer)("KanriID")
                                                         ).FirstOrDefault

                                            ' Tsuki minus 2 in the previous count, with no wrap:
                                            ' for Tsuki 1 or 2 it seeks month -1 or 0, finds
                                            ' nothing and so contributes 0. For Tsuki 5 and
                                            ' NendoKaisu 3 it reads month 3 of count 2 from
                                            ' calcTsukinData, previous-year rows included.
                                            Dim kyuyoShikyu2genzukiZennen As DataRow = calcTsukinData.AsEnumerable _
                                                   .Where(Function(ss1) ss1.Field(Of Integer)("Tsuki") = data.a.Field(Of Integer)("Tsuki") - 2 _
                                                         And ss1.Field(Of Integer)("Kai") = data.a.Field(Of Integer)("NendoKaisu") - 1 _
                                                         And ss1.Field(Of Integer)("KanriID") = data.a.Field(Of Integer)("KanriID")
                                                         ).FirstOrDefault

                                            ' Unlike kyuyoShikyu1genzuki, this one does not wrap:
                                            ' for Tsuki 1 it seeks month 0 of the same count and
                                            ' normally yields 0, while for Tsuki 6 both read month
                                            ' 5.
                                            Dim kyuyoShikyu1genzukiMeisai As DataRow = calcShikyuData.AsEnumerable _
                                                   .Where(Function(ss1) ss1.Field(Of Integer)("Tsuki") = data.a.Field(Of Integer)("Tsuki") - 1 _
                                                         And ss1.Field(Of Integer)("NendoKaisu") = data.a.Field(Of Integer)("NendoKaisu") _
                                                         And ss1.Field(Of Integer)("KanriID") = data.a.Field(Of Integer)("KanriID") _
                                                         And ss1.Field(Of String)("ShikyuKoumokuCode") = data.a.Field(Of String)("ShikyuKoumokuCode")
                                                         ).FirstOrDefault

                                            ' These two are assigned only in the Z11 branch.
                                            Dim kaisu4gatsuMae As DataRow
                                            Dim shanaiKyuyo1gatsuZen As DataRow

                                            ' Same-month totals from the scratch table; 0 when no
                                            ' row matched (d is Nothing) or the value is null.
                                            Dim togetsuGaku As Decimal = getKingaku(data.d, "TeikiShikyu")
                                            Dim hikazeiGaku As Decimal = getKingaku(data.d, "Hikazei")
                                            ' Each of the four branches below assigns it before
                                            ' the final scaling.
                                            Dim choseiGaku As Decimal


                                            ' Month keys become 0 or negative when Tsuki is 1 or
                                            ' 2; no wrap to the previous count is made here.
                                            rowLast1gatsu.Item("Tsuki") = data.a.Field(Of Integer)("Tsuki") - 1
                                            rowLast2gatsu.Item("Tsuki") = data.a.Field(Of Integer)("Tsuki") - 2
                                            rowLast1gatsu.Item("Kai") = data.a.Field(Of Integer)("NendoKaisu")
                                            rowLast2gatsu.Item("Kai") = data.a.Field(Of Integer)("NendoKaisu")
                                            rowLast1gatsu.Item("KanriID") = data.a.Field(Of Integer)("KanriID")
                                            rowLast2gatsu.Item("KanriID") = data.a.Field(Of Integer)("KanriID")

                                            '4月~3月　改良版 及び 4月~3月br（縦計)
                                            If data.b.ShikyuKoumokuCode = "Z11" Then

                                                ' Z11 takes the same-month regular total minus last
                                                ' month's regular total (e), the KingakuValue of
                                                ' this item's first month 1 to 3 row, and month 1 of
                                                ' the previous count.
                                                kaisu4gatsuMae = kyuyoShikyu4gatsuMae
                                                shanaiKyuyo1gatsuZen = kyuyoShikyu1gatsuZennen

                                                '端数処理区分によって切り替え
                                                If shikyuHasuShoriKbn = 0 Then
                                                    '行わない場合

                                                    choseiGaku = togetsuGaku - (getKingaku(data.e, "TeikiShikyu") + getKingaku(kaisu4gatsuMae, "KingakuValue") + getKingaku(shanaiKyuyo1gatsuZen, "TeikiShikyu"))

                                                Else
                                                    ' Identical to the unrounded branch. Example:
                                                    ' togetsuGaku 30,000, e 10,000, kaisu4gatsuMae 5,000
                                                    ' and month 1 of the previous count 8,000 give
                                                    ' 30,000 - 23,000 = 7,000.
                                                    choseiGaku = togetsuGaku - (getKingaku(data.e, "TeikiShikyu") + getKingaku(kaisu4gatsuMae, "KingakuValue") + getKingaku(shanaiKyuyo1gatsuZen, "TeikiShikyu"))
                                                End If

                                            ElseIf data.b.ShikyuKoumokuCode = "B11" And data.a.Field(Of String)("INDEX03") <> "Change" Then
                                                '欠勤調整

                                                '端数処理区分によって切り替え
                                                If shikyuHasuShoriKbn = 0 Then
                                                    '行わない場合

                                                    choseiGaku = getKingaku(data.a, "KingakuValue") + getKingaku(kyuyoShikyu1genzuki, "KingakuValue") - hikazeiGaku - getKingaku(data.f, "TeikiShikyu") - getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                Else
                                                    ' B11 and K99 rows whose INDEX03 is not Change add
                                                    ' this item's own KingakuValue and its previous
                                                    ' month's, wrapping from 1 to 12 of the prior count.
                                                    ' They then subtract the same-month Hikazei, the
                                                    ' regular total two months back (f) and month
                                                    ' Tsuki-2 of the previous count. Example: 20,000 +
                                                    ' 18,000 - 4,000 - 9,000 - 0 = 25,000. VB compares a
                                                    ' null INDEX03 as an empty string, so such a row
                                                    ' also takes this branch.
                                                    choseiGaku = getKingaku(data.a, "KingakuValue") + getKingaku(kyuyoShikyu1genzuki, "KingakuValue") - hikazeiGaku - getKingaku(data.f, "TeikiShikyu") - getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                End If

                                            ElseIf data.b.ShikyuKoumokuCode = "K99" And data.a.Field(Of String)("INDEX03") <> "Change" Then
                                                '前期残金調整

                                                '端数処理区分によって切り替え
                                                If shikyuHasuShoriKbn = 0 Then
                                                    '行わない場合

                                                    choseiGaku = getKingaku(data.a, "KingakuValue") + getKingaku(kyuyoShikyu1genzuki, "KingakuValue") - hikazeiGaku - getKingaku(data.f, "TeikiShikyu") - getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                Else
                                                    ' Same formula as B11; a B11 or K99 row whose
                                                    ' INDEX03 is Change falls through to the general
                                                    ' branch.
                                                    choseiGaku = getKingaku(data.a, "KingakuValue") + getKingaku(kyuyoShikyu1genzuki, "KingakuValue") - hikazeiGaku - getKingaku(data.f, "TeikiShikyu") - getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                End If
                                            Else

                                                '端数処理区分によって切り替え
                                                If shikyuHasuShoriKbn = 0 Then
                                                    '行わない場合

                                                    choseiGaku = getKingaku(data.a, "KingakuValue") - hikazeiGaku
                                                Else
                                                    ' General case for every other code: this item's
                                                    ' KingakuValue minus the same-month Hikazei total,
                                                    ' for example 12,000 - 2,000 = 10,000.
                                                    choseiGaku = getKingaku(data.a, "KingakuValue") - hikazeiGaku
                                                End If
                                            End If


                                            '端数処理区分によって切り替え
                                            If shikyuHasuShoriKbn = 0 Then
                                                '行わない場合

                                                rowLast1gatsu.Item("TeikiShikyu") = getKingaku(kyuyoShikyu1genzukiMeisai, "KingakuValue")
                                                ' Month Tsuki-2 of the previous count is stored in
                                                ' the second copy under month Tsuki-2 of the current
                                                ' count.
                                                rowLast2gatsu.Item("TeikiShikyu") = getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                ' Only the ShohizeiKbn term is truncated, not the
                                                ' rate term. With choseiGaku 1,005, tsukinhiKbn 1
                                                ' and ShohizeiKbn 0.1, the result is 1,005 +
                                                ' Fix(100.5) = 1,105. Fix truncates toward zero, so
                                                ' -1,005 gives -1,005 - 100 = -1,105.
                                                choseiGaku = (choseiGaku * tsukinhiKbn) +
                                                    Fix(choseiGaku * CDec(data.b.ShohizeiKbn))
                                            Else
                                                ' Same assignments and formula as the unrounded
                                                ' branch, so the rounding setting does not change
                                                ' the outcome at this step.
                                                rowLast1gatsu.Item("TeikiShikyu") = getKingaku(kyuyoShikyu1genzukiMeisai, "KingakuValue")
                                                rowLast2gatsu.Item("TeikiShikyu") = getKingaku(kyuyoShikyu2genzukiZennen, "TeikiShikyu")
                                                choseiGaku = (choseiGaku * tsukinhiKbn) +
                                                    Fix(choseiGaku * CDec(data.b.ShohizeiKbn))
                                            End If
                                            tsukinCalcData1.Rows.Add(rowLast1gatsu)
                                            tsukinCalcData2.Rows.Add(rowLast2gatsu)

                                            ' One output row per joined row, carrying its three
                                            ' keys and the final amount in HikazeiTsukinhi. Rows
                                            ' repeat whenever the joins above repeat a
                                            ' calcShikyuData row.
                                            Dim rowChosei As DataRow = calcDataSet.C_NkyTsukinhiHikazeiCalc.NewRow
                                            rowChosei.Item("KanriID") = data.a.Field(Of Integer)("KanriID")
                                            rowChosei.Item("NendoKaisu") = data.a.Field(Of Integer)("NendoKaisu")
                                            rowChosei.Item("Tsuki") = data.a.Field(Of Integer)("Tsuki")
                                            rowChosei.Item("HikazeiTsukinhi") = choseiGaku
                                            calcDataSet.C_NkyTsukinhiHikazeiCalc.Rows.Add(rowChosei)
                                        End Sub)

        ' The result is empty when no calcShikyuData row found both its kakotsukiData and calcData
        ' match.
        Return calcDataSet.C_NkyTsukinhiHikazeiCalc
    End Function

#End Region

End Class

' Builds the payroll statement datasets for one employee during data migration: one header row per
' month, plus attendance, unit-price, payment and deduction detail rows for each header.
' CreateKyuyoMeisai fills the header rows for source months 1 to 12 from class members that must
' already be loaded. These members are KyuyoMeisaiRow, ShainInfoRow, KaishaRow, SystemNendo,
' SystemTsuki, the flag and fixed-pay arrays, and the name lookups. The four detail builders do
' not read those source rows. Instead they walk the header rows already held in
' shainDs.NkyKyuyoMeisaiData and copy month, KanriID and KoyouKbnID from each one, so if that
' table is empty they return empty datasets. Every builder asks the NkyCreateShainLogic for a
' fresh template dataset, overwrites or deletes its rows, and merges it into one result.
Imports System.Linq
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

    '会社マスタ

    '給与明細

    '社員情報

    '雇用区分
    '部課名
    '役職名
    '給与_勤怠属性
    '給与_単価属性
    '給与_支給属性
    '給与_控除属性
    '給与_有給休暇属性
    '勤怠入力フラグ

    'システム年度
    'システム月

    '月次一括支給
    '給与明細_固定給
    '給与明細_存在フラグ


    ' Entityへのデータ作成
    Private Function CreateKyuyoMeisai(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic _
                                                , ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiData

        ' Collects the per-month template datasets; each pass of the month loop merges its filled
        ' rows in here.
        Dim kyuyoMeisaiDs As New NkyKyuyoMeisaiData

        ' i is a position in KyuyoMeisaiRow (element i - 1), not a month number; the month written
        ' to the row comes from that element's Tsuki.
        For i As Integer = 1 To 12
            '給与明細データ作成
            Dim kyuyoMeisaiDs2 As NkyKyuyoMeisaiData = logic.CreateKyuyoMeisai(usercontext, New NkyKyuyoMeisaiData)

            ' Every row of the fresh template is filled from the same source element i - 1.
            ' Select() returns an array, so deleting a row inside this loop does not disturb the
            ' iteration.
            For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In kyuyoMeisaiDs2.T_NkyKyuyoMeisai.Select

                ' When the source has fewer than i rows, the template rows are deleted. For
                ' example, with 9 source rows, passes 10 to 12 contribute no filled row.
                If KyuyoMeisaiRow.Length < i Then
                    meisaiRow.Delete()
                    Continue For
                End If

                meisaiRow.Tsuki = KyuyoMeisaiRow(i - 1).Tsuki

                ' Employee identity, employment type and position always come from the first
                ' ShainInfoRow element, so they are identical for every month.
                meisaiRow.KanriID = ShainInfoRow(0).KanriID
                meisaiRow.ShainCode = ShainInfoRow(0).ShainCode
                meisaiRow.ShainName = ShainInfoRow(0).ShainName
                meisaiRow.ShainNameFurigana = ShainInfoRow(0).ShainNameFurigana
                meisaiRow.KoyouKbnID = ShainInfoRow(0).KoyouKbnID
                ' The display name is looked up by the ID just copied and cast to String.
                meisaiRow.KoyouKbnName = CType(KoyouKbnName(ShainInfoRow(0).KoyouKbnID), String)

                ' BukaCode stores the value passed through ConvertSpaceToNull, but the BukaName
                ' lookup on the next line uses the raw SCODE as its key.
                meisaiRow.BukaCode = ConvertSpaceToNull(KyuyoMeisaiRow(i - 1).SCODE)

                meisaiRow.BukaName = CType(BukaName(KyuyoMeisaiRow(i - 1).SCODE), String)
                meisaiRow.YakushokuID = ShainInfoRow(0).YakushokuID
                meisaiRow.YakushokuName = CType(YakushokuName(ShainInfoRow(0).YakushokuID), String)

                '支給日
                If SystemNendo <> "" AndAlso KyuyoMeisaiRow(i - 1).SIKYU <> "" Then
                    Try
                        ' The payment date is built as SystemNendo, then SIKYU characters 1 to 2,
                        ' then characters 3 to 4, joined with "/". A SIKYU shorter than four
                        ' characters or an impossible date throws and is caught, leaving Shikyubi
                        ' null. If SystemNendo or SIKYU is empty, Shikyubi keeps the template's
                        ' value.
                        meisaiRow.Shikyubi = CType(SystemNendo + "/" + KyuyoMeisaiRow(i - 1).SIKYU.Substring(0, 2) + "/" + KyuyoMeisaiRow(i - 1).SIKYU.Substring(2, 2), Date)
                    Catch ex As Exception
                        meisaiRow.SetShikyubiNull()
                    End Try
                End If

                '生年月日
                If Not ShainInfoRow(0).IsBirthdayNull Then
                    ' A null birthday is not copied, so the template's value stays.
                    meisaiRow.Birthday = ShainInfoRow(0).Birthday
                End If

                '保険徴収区分
                meisaiRow.HokenChoshuKbn = KaishaRow(0).KOUSEIKU
                '支払区分
                meisaiRow.ShiharaiKbn = ShainInfoRow(0).ShiharaiKbn
                'total支給
                If IsNumeric(KyuyoMeisaiRow(i - 1).SOSIKYU) Then
                    ' Each amount below is parsed only when IsNumeric accepts the source text;
                    ' otherwise the template row's value is left as it is.
                    meisaiRow.TotalShikyu = Decimal.Parse(KyuyoMeisaiRow(i - 1).SOSIKYU)
                End If

                '課税対象
                If IsNumeric(KyuyoMeisaiRow(i - 1).KAZEISOGAK) Then
                    meisaiRow.KazeiTaisho = Decimal.Parse(KyuyoMeisaiRow(i - 1).KAZEISOGAK)
                End If

                '非課税対象
                If IsNumeric(KyuyoMeisaiRow(i - 1).HIKAZEIKEI) Then
                    meisaiRow.HikazeiTaisho = Decimal.Parse(KyuyoMeisaiRow(i - 1).HIKAZEIKEI)
                End If

                '月次一括支給
                meisaiRow.TsukinIkkatsuShikyu = TsukinIkkatsuShikyu(meisaiRow.Tsuki)

                '賃金集計対象
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOYOTAISYOGAKU) Then
                    meisaiRow.ChinginShukeiTaisho = Decimal.Parse(KyuyoMeisaiRow(i - 1).KOYOTAISYOGAKU)
                End If

                '報酬集計対象
                If IsNumeric(KyuyoMeisaiRow(i - 1).SOSIKYU) Then
                    ' The remuneration total reuses SOSIKYU, the same source field as TotalShikyu.
                    meisaiRow.HoushuShukeiTaisho = Decimal.Parse(KyuyoMeisaiRow(i - 1).SOSIKYU)
                End If

                ' The dependant count depends on ZeigakuhyoKbn. For "1" it is FUYOSYASU, plus one
                ' when TH is "1" (e.g. "2" with TH "1" gives 3). For "2" it is OTOFU. For any
                ' other value Fuyosu is not set.
                If ShainInfoRow(0).ZeigakuhyoKbn = "1" AndAlso IsNumeric(KyuyoMeisaiRow(i - 1).FUYOSYASU) Then
                    meisaiRow.Fuyosu = Integer.Parse(KyuyoMeisaiRow(i - 1).FUYOSYASU)
                    '本則加算
                    If KyuyoMeisaiRow(i - 1).TH = "1" Then
                        meisaiRow.Fuyosu = meisaiRow.Fuyosu + 1
                    End If
                ElseIf (ShainInfoRow(0).ZeigakuhyoKbn = "2" AndAlso IsNumeric(KyuyoMeisaiRow(i - 1).OTOFU)) Then
                    meisaiRow.Fuyosu = Integer.Parse(KyuyoMeisaiRow(i - 1).OTOFU)
                End If

                ' ShahoKei is KENHO assigned, then KOUSEI, KOUNEN and KOYOH added in turn, each
                ' only if numeric. For example, 1000, 2000, "" and 300 give 3300. If KENHO is not
                ' numeric, the additions build on the template's existing value.
                If IsNumeric(KyuyoMeisaiRow(i - 1).KENHO) Then
                    meisaiRow.ShahoKei = Decimal.Parse(KyuyoMeisaiRow(i - 1).KENHO)
                End If
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOUSEI) Then
                    meisaiRow.ShahoKei += Decimal.Parse(KyuyoMeisaiRow(i - 1).KOUSEI)
                End If
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOUNEN) Then
                    meisaiRow.ShahoKei += Decimal.Parse(KyuyoMeisaiRow(i - 1).KOUNEN)
                End If
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOYOH) Then
                    meisaiRow.ShahoKei += Decimal.Parse(KyuyoMeisaiRow(i - 1).KOYOH)
                End If

                ' KojoGokei is KOZYOKEI minus HASUKIN when KyuyoHasuUseFlg is set. For example,
                ' 50000 and 120 give 49880.
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOZYOKEI) Then
                    meisaiRow.KojoGokei = Decimal.Parse(KyuyoMeisaiRow(i - 1).KOZYOKEI)
                End If
                If KyuyoHasuUseFlg AndAlso IsNumeric(KyuyoMeisaiRow(i - 1).HASUKIN) Then
                    meisaiRow.KojoGokei -= Decimal.Parse(KyuyoMeisaiRow(i - 1).HASUKIN)
                End If

                ' The adjustment amount is always reset to zero for migrated rows.
                meisaiRow.Chosei = Decimal.Zero

                ' KojoSokei is derived exactly like KojoGokei, so both totals hold the same value.
                If IsNumeric(KyuyoMeisaiRow(i - 1).KOZYOKEI) Then
                    meisaiRow.KojoSokei = Decimal.Parse(KyuyoMeisaiRow(i - 1).KOZYOKEI)
                End If
                If KyuyoHasuUseFlg AndAlso IsNumeric(KyuyoMeisaiRow(i - 1).HASUKIN) Then
                    meisaiRow.KojoSokei -= Decimal.Parse(KyuyoMeisaiRow(i - 1).HASUKIN)
                End If

                If IsNumeric(KyuyoMeisaiRow(i - 1).SASIHIKI) Then
                    meisaiRow.SashihikiShikyu = Decimal.Parse(KyuyoMeisaiRow(i - 1).SASIHIKI)
                End If

                '金銭支払
                If IsNumeric(KyuyoMeisaiRow(i - 1).SOSIKYU) Then
                    ' KinsenShiharai sums the taxable and non-taxable amounts set above, so it
                    ' must stay after them. It is gated on SOSIKYU being numeric, not on those two
                    ' fields.
                    meisaiRow.KinsenShiharai = meisaiRow.KazeiTaisho + meisaiRow.HikazeiTaisho
                End If
                '現物支払
                meisaiRow.GenbutsuShiharai = Decimal.Zero

                '固定給変動区分
                meisaiRow.KoteikyuHendouKbn = "0"
                ' The fixed-pay change flag compares this month with the previous month using the
                ' arrays indexed by month number. It is skipped for month 1 or when the previous
                ' month has no record. For example, 200000 then 210000 gives "1", the reverse
                ' gives "2", and equal values leave "0".
                If meisaiRow.Tsuki <> 1 AndAlso KyuyoMeisaiExistFlg(meisaiRow.Tsuki - 1) Then
                    If KyuyoMeisaiKoteikyu(meisaiRow.Tsuki - 1) < KyuyoMeisaiKoteikyu(meisaiRow.Tsuki) Then
                        meisaiRow.KoteikyuHendouKbn = "1"
                    End If
                    If KyuyoMeisaiKoteikyu(meisaiRow.Tsuki - 1) > KyuyoMeisaiKoteikyu(meisaiRow.Tsuki) Then
                        meisaiRow.KoteikyuHendouKbn = "2"
                    End If
                End If

                ' The time category comes from the company row's ZAN field.
                meisaiRow.JikanKbn = KaishaRow(0).ZAN

                'ロック
                If meisaiRow.Tsuki < SystemTsuki Then
                    ' Months before the system month are locked. For example, with SystemTsuki 4,
                    ' months 1 to 3 get True and months 4 onward get False.
                    meisaiRow.LockFlg = True
                Else
                    meisaiRow.LockFlg = False
                End If

            Next

            ' Merge adds this pass's rows to the accumulated result.
            kyuyoMeisaiDs.Merge(kyuyoMeisaiDs2)
        Next

        Return kyuyoMeisaiDs
    End Function

    ' Entityへのデータ作成
    Private Function CreateKyuyoMeisaiKintai(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic _
                                                , ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiKintaiData

        ' Accumulates the attendance detail rows for every header row.
        Dim kyuyoMeisaiKintaiDs As New NkyKyuyoMeisaiKintaiData

        ' An empty filter selects all header rows, which are visited in office, internal, KanriID
        ' and month order. One template set is generated per header row.
        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")
            '給与明細データ作成
            Dim kyuyoMeisaiDs2 As NkyKyuyoMeisaiKintaiData = logic.CreateKyuyoMeisaiKintai(usercontext, New NkyKyuyoMeisaiKintaiData)

            ' Each template row is one layout slot, identified by KoumokuLayoutID.
            For Each kyuyoMeisaiKintaiRow As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In kyuyoMeisaiDs2.T_NkyKyuyoMeisaiKintai.Select

                ' Month, KanriID and employment type tie the detail row to its header row.
                kyuyoMeisaiKintaiRow.Tsuki = meisaiRow.Tsuki

                kyuyoMeisaiKintaiRow.KanriID = meisaiRow.KanriID
                kyuyoMeisaiKintaiRow.KoyouKbnID = meisaiRow.KoyouKbnID

                ' Attendance settings sit in a month-by-slot table indexed by KoumokuLayoutID
                ' minus 100. For example, layout 105 in month 3 reads element (3, 5). Only slots
                ' flagged as in use receive item data.
                If KyuyoMeisaiKintai(meisaiRow.Tsuki, kyuyoMeisaiKintaiRow.KoumokuLayoutID - 100).KoumokuUseFlg Then

                    kyuyoMeisaiKintaiRow.KoumokuKbn = KyuyoMeisaiKintai(meisaiRow.Tsuki, kyuyoMeisaiKintaiRow.KoumokuLayoutID - 100).KoumokuKbn
                    kyuyoMeisaiKintaiRow.KoumokuID = KyuyoMeisaiKintai(meisaiRow.Tsuki, kyuyoMeisaiKintaiRow.KoumokuLayoutID - 100).KoumokuID
                    kyuyoMeisaiKintaiRow.KoumokuDisplayName = KyuyoMeisaiKintai(meisaiRow.Tsuki, kyuyoMeisaiKintaiRow.KoumokuLayoutID - 100).KoumokuName
                    Dim KoumokuSetteichi As String = KyuyoMeisaiKintai(meisaiRow.Tsuki, kyuyoMeisaiKintaiRow.KoumokuLayoutID - 100).KoumokuSetteichi
                    ' The setting value is parsed only when it is non-empty and numeric; otherwise
                    ' the template value remains.
                    If KoumokuSetteichi <> "" AndAlso IsNumeric(KoumokuSetteichi) Then
                        kyuyoMeisaiKintaiRow.KoumokuSetteichi = Decimal.Parse(KoumokuSetteichi)
                    End If

                    kyuyoMeisaiKintaiRow.KoumokuSetteichiKbn = True
                    ' KoumokuKbn "1" takes its attribute code from the attendance lookup; every
                    ' other category uses the paid-leave lookup.
                    If kyuyoMeisaiKintaiRow.KoumokuKbn = "1" Then
                        kyuyoMeisaiKintaiRow.KoumokuZokuseiCode = CType(KyuyoKintaiZokuseiCode(kyuyoMeisaiKintaiRow.KoumokuID), String)
                    Else
                        kyuyoMeisaiKintaiRow.KoumokuZokuseiCode = CType(KyuyoYuukyuZokuseiCode(kyuyoMeisaiKintaiRow.KoumokuID), String)
                    End If
                    kyuyoMeisaiKintaiRow.TitlePrintKbn = "1"

                End If
                ' The input category table is keyed by "KoumokuKbn-KoumokuID", for example "1-5".
                ' The value is passed through NullReplace.NStr before being stored.
                If KintaiInputKbn.Contains(kyuyoMeisaiKintaiRow.KoumokuKbn + "-" + CStr(kyuyoMeisaiKintaiRow.KoumokuID)) Then
                    kyuyoMeisaiKintaiRow.KintaiInputKbn = NullReplace.NStr(KintaiInputKbn(kyuyoMeisaiKintaiRow.KoumokuKbn + "-" + CStr(kyuyoMeisaiKintaiRow.KoumokuID)))
                End If
                ' A slot whose KoumokuKbn is still null was not in use, so it is deleted and only
                ' used items reach the result.
                If kyuyoMeisaiKintaiRow.IsKoumokuKbnNull Then
                    kyuyoMeisaiKintaiRow.Delete()
                End If

            Next

            ' Merge adds this header row's attendance rows to the result.
            kyuyoMeisaiKintaiDs.Merge(kyuyoMeisaiDs2)
        Next

        Return kyuyoMeisaiKintaiDs
    End Function

    ' Entityへのデータ作成
    Private Function CreateKyuyoMeisaiTanka(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic _
                                                , ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiTankaData

        ' Accumulates the unit-price detail rows for every header row.
        Dim kyuyoMeisaiTankaDs As New NkyKyuyoMeisaiTankaData

        ' Header rows are visited in the same sorted order as the attendance builder, with one
        ' template set per row.
        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")
            '給与明細データ作成
            Dim kyuyoMeisaiDs2 As NkyKyuyoMeisaiTankaData = logic.CreateKyuyoMeisaiTanka(usercontext, New NkyKyuyoMeisaiTankaData)

            For Each kyuyoMeisaiTankaRow As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow In kyuyoMeisaiDs2.T_NkyKyuyoMeisaiTanka.Select

                kyuyoMeisaiTankaRow.Tsuki = meisaiRow.Tsuki

                kyuyoMeisaiTankaRow.KanriID = meisaiRow.KanriID
                kyuyoMeisaiTankaRow.KoyouKbnID = meisaiRow.KoyouKbnID

                ' Unit-price settings also use an offset of 100 on KoumokuLayoutID to reach the
                ' slot column for the month.
                If KyuyoMeisaiTanka(meisaiRow.Tsuki, kyuyoMeisaiTankaRow.KoumokuLayoutID - 100).KoumokuUseFlg Then

                    kyuyoMeisaiTankaRow.KoumokuKbn = KyuyoMeisaiTanka(meisaiRow.Tsuki, kyuyoMeisaiTankaRow.KoumokuLayoutID - 100).KoumokuKbn
                    kyuyoMeisaiTankaRow.KoumokuID = KyuyoMeisaiTanka(meisaiRow.Tsuki, kyuyoMeisaiTankaRow.KoumokuLayoutID - 100).KoumokuID
                    kyuyoMeisaiTankaRow.KoumokuDisplayName = KyuyoMeisaiTanka(meisaiRow.Tsuki, kyuyoMeisaiTankaRow.KoumokuLayoutID - 100).KoumokuName
                    Dim KoumokuSetteichi As String = KyuyoMeisaiTanka(meisaiRow.Tsuki, kyuyoMeisaiTankaRow.KoumokuLayoutID - 100).KoumokuSetteichi
                    If KoumokuSetteichi <> "" AndAlso IsNumeric(KoumokuSetteichi) Then
                        kyuyoMeisaiTankaRow.KoumokuSetteichi = Decimal.Parse(KoumokuSetteichi)
                    End If

                    kyuyoMeisaiTankaRow.KoumokuSetteichiKbn = True
                    kyuyoMeisaiTankaRow.KoumokuZokuseiCode = CType(KyuyoTankaZokuseiCode(kyuyoMeisaiTankaRow.KoumokuID), String)
                    ' Unit-price items always get KoumokuKeisanKbn "2" and TitlePrintKbn "1", with
                    ' no per-item choice.
                    kyuyoMeisaiTankaRow.KoumokuKeisanKbn = "2"
                    kyuyoMeisaiTankaRow.TitlePrintKbn = "1"

                End If
                ' Unused slots still have a null KoumokuKbn and are removed before the merge.
                If kyuyoMeisaiTankaRow.IsKoumokuKbnNull Then
                    kyuyoMeisaiTankaRow.Delete()
                End If

            Next

            ' Merge adds this header row's unit-price rows to the result.
            kyuyoMeisaiTankaDs.Merge(kyuyoMeisaiDs2)
        Next

        Return kyuyoMeisaiTankaDs
    End Function

    ' Entityへのデータ作成
    Private Function CreateKyuyoMeisaiShikyu(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic _
                                                , ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiShikyuData

        ' Accumulates the payment detail rows for every header row.
        Dim kyuyoMeisaiShikyuDs As New NkyKyuyoMeisaiShikyuData

        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")
            '給与明細データ作成
            Dim kyuyoMeisaiDs2 As NkyKyuyoMeisaiShikyuData = logic.CreateKyuyoMeisaiShikyu(usercontext, New NkyKyuyoMeisaiShikyuData)

            For Each kyuyoMeisaiShikyuRow As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow In kyuyoMeisaiDs2.T_NkyKyuyoMeisaiShikyu.Select

                kyuyoMeisaiShikyuRow.Tsuki = meisaiRow.Tsuki

                kyuyoMeisaiShikyuRow.KanriID = meisaiRow.KanriID
                kyuyoMeisaiShikyuRow.KoyouKbnID = meisaiRow.KoyouKbnID

                ' Payment settings are indexed by KoumokuLayoutID minus 200. For example, layout
                ' 203 reads slot 3 of the month.
                If KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuUseFlg Then

                    kyuyoMeisaiShikyuRow.KoumokuKbn = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuKbn
                    kyuyoMeisaiShikyuRow.KoumokuID = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuID
                    kyuyoMeisaiShikyuRow.KoumokuDisplayName = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuName
                    Dim KoumokuSetteichi As String = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuSetteichi
                    If KoumokuSetteichi <> "" AndAlso IsNumeric(KoumokuSetteichi) Then
                        kyuyoMeisaiShikyuRow.KoumokuSetteichi = Decimal.Parse(KoumokuSetteichi)
                    End If

                    kyuyoMeisaiShikyuRow.KoumokuSetteichiKbn = True
                    kyuyoMeisaiShikyuRow.KoumokuZokuseiCode = CType(KyuyoShikyuZokuseiCode(kyuyoMeisaiShikyuRow.KoumokuID), String)

                    ' An item with KoumokuKbn "3" and KoumokuID 2 always gets calculation category
                    ' "1". Other items get "2" when a formula is in use and "1" otherwise.
                    If KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuKbn = "3" AndAlso KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KoumokuID = 2 Then
                        kyuyoMeisaiShikyuRow.KoumokuKeisanKbn = "1"
                    Else
                        If KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KeisanShikiUseFlg Then
                            kyuyoMeisaiShikyuRow.KoumokuKeisanKbn = "2"
                        Else
                            kyuyoMeisaiShikyuRow.KoumokuKeisanKbn = "1"
                        End If
                    End If
                    ' The wage and remuneration aggregation categories are copied unchanged from
                    ' the source setting.
                    kyuyoMeisaiShikyuRow.ChinginShukeiKbn = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).ChinginShukeiKbn
                    kyuyoMeisaiShikyuRow.HoushuShukeiKbn = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).HoushuShukeiKbn

                    ' Payment items 1 to 9 get title print category "1"; every other ID gets "2".
                    Select Case kyuyoMeisaiShikyuRow.KoumokuID
                        Case 1 To 9
                            kyuyoMeisaiShikyuRow.TitlePrintKbn = "1"
                        Case Else
                            kyuyoMeisaiShikyuRow.TitlePrintKbn = "2"
                    End Select

                    ' The taxable and non-taxable amounts are each parsed only when non-empty and
                    ' numeric.
                    Dim KazeiTaisho As String = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).KazeiTaisho
                    If KazeiTaisho <> "" AndAlso IsNumeric(KazeiTaisho) Then
                        kyuyoMeisaiShikyuRow.KazeiTaisho = Decimal.Parse(KazeiTaisho)
                    End If
                    Dim HikazeiTaisho As String = KyuyoMeisaiShikyu(meisaiRow.Tsuki, kyuyoMeisaiShikyuRow.KoumokuLayoutID - 200).HikazeiTaisho
                    If HikazeiTaisho <> "" AndAlso IsNumeric(HikazeiTaisho) Then
                        kyuyoMeisaiShikyuRow.HikazeiTaisho = Decimal.Parse(HikazeiTaisho)
                    End If
                End If

                ' Rows left without a KoumokuKbn are unused slots and are deleted.
                If kyuyoMeisaiShikyuRow.IsKoumokuKbnNull Then
                    kyuyoMeisaiShikyuRow.Delete()
                End If
            Next

            ' Merge adds this header row's payment rows to the result.
            kyuyoMeisaiShikyuDs.Merge(kyuyoMeisaiDs2)
        Next

        Return kyuyoMeisaiShikyuDs
    End Function

    ' Entityへのデータ作成
    Private Function CreateKyuyoMeisaiKojo(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic _
                                                , ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiKojoData

        ' Accumulates the deduction detail rows for every header row.
        Dim kyuyoMeisaiKojoDs As New NkyKyuyoMeisaiKojoData

        For Each meisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")
            '給与明細データ作成
            Dim kyuyoMeisaiDs2 As NkyKyuyoMeisaiKojoData = logic.CreateKyuyoMeisaiKojo(usercontext, New NkyKyuyoMeisaiKojoData)

            For Each kyuyoMeisaiKojoRow As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow In kyuyoMeisaiDs2.T_NkyKyuyoMeisaiKojo.Select

                kyuyoMeisaiKojoRow.Tsuki = meisaiRow.Tsuki

                kyuyoMeisaiKojoRow.KanriID = meisaiRow.KanriID
                kyuyoMeisaiKojoRow.KoyouKbnID = meisaiRow.KoyouKbnID

                ' Deduction settings are indexed by KoumokuLayoutID minus 300. For example, layout
                ' 310 reads slot 10 of the month.
                If KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KoumokuUseFlg Then

                    kyuyoMeisaiKojoRow.KoumokuKbn = KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KoumokuKbn
                    kyuyoMeisaiKojoRow.KoumokuID = KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KoumokuID
                    kyuyoMeisaiKojoRow.KoumokuDisplayName = KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KoumokuName
                    Dim KoumokuSetteichi As String = KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KoumokuSetteichi
                    If KoumokuSetteichi <> "" AndAlso IsNumeric(KoumokuSetteichi) Then
                        kyuyoMeisaiKojoRow.KoumokuSetteichi = Decimal.Parse(KoumokuSetteichi)
                    End If

                    kyuyoMeisaiKojoRow.KoumokuSetteichiKbn = True
                    kyuyoMeisaiKojoRow.KoumokuZokuseiCode = CType(KyuyoKojoZokuseiCode(kyuyoMeisaiKojoRow.KoumokuID), String)

                    ' The calculation category is "2" when the item uses a formula and "1"
                    ' otherwise, with no special-case item.
                    If KyuyoMeisaiKojo(meisaiRow.Tsuki, kyuyoMeisaiKojoRow.KoumokuLayoutID - 300).KeisanShikiUseFlg Then
                        kyuyoMeisaiKojoRow.KoumokuKeisanKbn = "2"
                    Else
                        kyuyoMeisaiKojoRow.KoumokuKeisanKbn = "1"
                    End If
                    ' Deduction items 1 to 8 get title print category "1"; higher IDs get "2", so
                    ' the cut-off is one lower than for payment items.
                    Select Case kyuyoMeisaiKojoRow.KoumokuID
                        Case 1 To 8
                            kyuyoMeisaiKojoRow.TitlePrintKbn = "1"
                        Case Else
                            kyuyoMeisaiKojoRow.TitlePrintKbn = "2"
                    End Select

                End If
                ' Unused deduction slots are removed so they do not reach the merged result.
                If kyuyoMeisaiKojoRow.IsKoumokuKbnNull Then
                    kyuyoMeisaiKojoRow.Delete()
                End If

            Next

            ' Merge adds this header row's deduction rows to the result.
            kyuyoMeisaiKojoDs.Merge(kyuyoMeisaiDs2)
        Next

        Return kyuyoMeisaiKojoDs
    End Function


End Class

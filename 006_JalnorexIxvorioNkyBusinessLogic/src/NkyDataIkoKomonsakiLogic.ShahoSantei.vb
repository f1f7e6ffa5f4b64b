' Converts each imported salary-assessment source row into social-insurance assessment rows and
' collects them into one result dataset. For each source row it turns the leading era year of the
' applicable year-month into a Gregorian date, uses that date to filter out rows, asks the shared
' employee logic for a template dataset, and fills every template row from the source row and from
' the first employee-info row. The class-level SanteiRow, ShainInfoRow, SystemNendo, BukaName and
' KenpoCode must already be populated before the call, because every output row reads from them.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region " 変数宣言"

#End Region

    ''' <summary>
    ''' Each source row that passes the filter adds the template rows from logic.CreateShahoSantei
    ''' to the result, and a filtered row adds nothing. When SanteiRow is empty the result is an
    ''' empty dataset.
    ''' </summary>
    Private Function CreateShahoSantei(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShahoSanteiData

        ' Starts empty and receives each filled template through Merge, so rows from every source
        ' row build up here in source order.
        Dim ret As New NkyShahoSanteiData
        Dim daoUtil As New DateUtil

        ' Declared outside the loop, but both branches below assign it on every iteration, so no
        ' value carries over from the previous source row.
        Dim tekiyoKaishiYm As Date

        '社保情報
        For Each SanteiRowData As NkyDataIkoSANTEI2Data.SANTEI2Row In SanteiRow

            'YYYY年MM用
            If Len(SanteiRowData.TEKIYO_YM) >= 2 Then
                ' The first two characters of TEKIYO_YM are parsed as an era year and turned into
                ' 31 December of the matching Gregorian year; only the Year part of this date is
                ' used later.
                tekiyoKaishiYm = daoUtil.ToChristianEra2(usercontext, Format.GengoUmu, Integer.Parse(SanteiRowData.TEKIYO_YM.Substring(0, 2)), 12, 31)
            Else
                ' Leaves the default Date, whose Year is 1, so the year check below compares the
                ' string "1" against SystemNendo.
                tekiyoKaishiYm = Nothing
            End If

            ' 「OUTPUTTOUROKUKBN」が対象外のデータは取り込まない
            If Not IsNumeric(SanteiRowData.OUTPUTKBN) OrElse Integer.Parse(SanteiRowData.OUTPUTKBN) Mod 10 <> 0 Then
                '  「適用開始年月」が「システム管理年度」より前のデータは取り込まない
                If tekiyoKaishiYm.Year.ToString.CompareTo(SystemNendo) < 0 Then
                    ' The year check applies only when OUTPUTKBN is non-numeric or not a multiple
                    ' of 10: "20" gives 20 Mod 10 = 0 and is kept whatever its year, while "21"
                    ' with a converted year of 2023 and SystemNendo "2024" is skipped. The
                    ' comparison is on strings, which orders four-digit years the same as numbers.
                    Continue For
                End If
            End If

            ' Fresh template for each source row; its rows are overwritten below and then merged
            ' into ret.
            Dim tempShahoSantei As NkyShahoSanteiData = logic.CreateShahoSantei(usercontext, New NkyShahoSanteiData)

            ' Fills every row of the template's table in the same way, so the merged count per
            ' source row equals the template's row count.
            For Each tempShahoSanteireader As NkyShahoSanteiData.T_NkyShahoSanteiRow In tempShahoSantei.T_NkyShahoSantei.Select
                '管理ID
                tempShahoSanteireader.KanriID = ShainInfoRow(0).KanriID

                ' Builds "yyyymm" from the system fiscal year and the start month, trailing blanks
                ' trimmed and padded to two digits: SystemNendo "2024" with "4 " gives "202404".
                If SystemNendo <> "" AndAlso SanteiRowData.SANTEISTARTMONTH <> "" Then
                    '査定開始年月
                    tempShahoSanteireader.SanteiKaishiYm = SystemNendo & SanteiRowData.SANTEISTARTMONTH.TrimEnd.PadLeft((2), "0"c)
                End If
                ' Takes the year from the converted date and the month from characters three and
                ' four of TEKIYO_YM: if "0509" converts to 2023, the value is "202309". Fewer than
                ' four characters leaves the template value.
                If SystemNendo <> "" AndAlso Len(SanteiRowData.TEKIYO_YM) >= 4 Then
                    '適用開始年月
                    tempShahoSanteireader.TekiyoKaishiYm = tekiyoKaishiYm.Year.ToString & SanteiRowData.TEKIYO_YM.Substring(2, 2)
                End If
                '社員コード
                tempShahoSanteireader.ShainCode = ShainInfoRow(0).ShainCode
                '社員名
                tempShahoSanteireader.ShainName = ShainInfoRow(0).ShainName
                '部課コード
                tempShahoSanteireader.BukaCode = ConvertSpaceToNull(SanteiRowData.BUKACODE)
                '部課名
                tempShahoSanteireader.BukaName = CStr(BukaName(SanteiRowData.BUKACODE))
                '健保略号
                tempShahoSanteireader.KenpoCode = ConvertSpaceToNull(CStr(KenpoCode(ShainInfoRow(0).KanriID)))
                '生年月日
                If Not ShainInfoRow(0).IsBirthdayNull Then
                    ' A null birthday leaves the template value in place.
                    tempShahoSanteireader.Birthday = ShainInfoRow(0).Birthday
                End If
                '査定区分
                If IsNumeric(SanteiRowData.OUTPUTKBN) AndAlso Integer.Parse(SanteiRowData.OUTPUTKBN) Mod 10 = 0 Then
                    ' Rows kept by the multiple-of-10 rule above get 0; every other row, including
                    ' a non-numeric OUTPUTKBN, gets 1.
                    tempShahoSanteireader.SanteiKbn = 0
                Else
                    tempShahoSanteireader.SanteiKbn = 1
                End If
                '保険種別
                tempShahoSanteireader.ShahoShubetsu = SanteiRowData.TYPE
                '保険者査定区分
                tempShahoSanteireader.HokenshaSanteiKbn = "0"
                '健保等級判定結果
                If IsNumeric(SanteiRowData.JUZEN_KENPORANK) AndAlso IsNumeric(SanteiRowData.KETTEI_KENPORANK) Then
                    ' "1" when the decided grade is above the prior grade, "2" when below, "0"
                    ' when equal: prior 18 and decided 20 gives "1".
                    If Integer.Parse(SanteiRowData.JUZEN_KENPORANK) < Integer.Parse(SanteiRowData.KETTEI_KENPORANK) Then
                        tempShahoSanteireader.KenpoToukyuKekka = "1"
                    ElseIf Integer.Parse(SanteiRowData.JUZEN_KENPORANK) > Integer.Parse(SanteiRowData.KETTEI_KENPORANK) Then
                        tempShahoSanteireader.KenpoToukyuKekka = "2"
                    Else
                        tempShahoSanteireader.KenpoToukyuKekka = "0"
                    End If
                Else
                    ' Either grade missing or non-numeric counts as no change.
                    tempShahoSanteireader.KenpoToukyuKekka = "0"
                End If
                '厚年等級判定結果
                If IsNumeric(SanteiRowData.JUZEN_KOSEIRANK) AndAlso IsNumeric(SanteiRowData.KETTEI_KOSEIRANK) Then
                    If Integer.Parse(SanteiRowData.JUZEN_KOSEIRANK) < Integer.Parse(SanteiRowData.KETTEI_KOSEIRANK) Then
                        tempShahoSanteireader.KounenToukyuKekka = "1"
                    ElseIf Integer.Parse(SanteiRowData.JUZEN_KOSEIRANK) > Integer.Parse(SanteiRowData.KETTEI_KOSEIRANK) Then
                        tempShahoSanteireader.KounenToukyuKekka = "2"
                    Else
                        tempShahoSanteireader.KounenToukyuKekka = "0"
                    End If
                Else
                    tempShahoSanteireader.KounenToukyuKekka = "0"
                End If
                '再査定対象区分
                tempShahoSanteireader.SaiSanteiTaishoKbn = "0"
                '従前改定月
                tempShahoSanteireader.JyuzenKaiteiTsuki = "000000"
                '従前健保報酬
                If IsNumeric(SanteiRowData.JUZEN_KENPOSTANDARDMONTHRY) Then
                    ' Non-numeric amounts here and below leave the template value instead of
                    ' writing zero, unlike the grades, which fall back to 0.
                    tempShahoSanteireader.JyuzenKenpoHoushu = Decimal.Parse(SanteiRowData.JUZEN_KENPOSTANDARDMONTHRY)
                End If
                '従前厚生報酬
                If IsNumeric(SanteiRowData.JUZEN_KOSEISTANDARDMONTHRY) Then
                    tempShahoSanteireader.JyuzenKounenHoushu = Decimal.Parse(SanteiRowData.JUZEN_KOSEISTANDARDMONTHRY)
                End If
                '従前健保等級
                If IsNumeric(SanteiRowData.JUZEN_KENPORANK) Then
                    ' Kept as a number because the grade difference below is computed from it.
                    tempShahoSanteireader.JyuzenKenpoToukyu = Integer.Parse(SanteiRowData.JUZEN_KENPORANK)
                Else
                    tempShahoSanteireader.JyuzenKenpoToukyu = 0
                End If
                '従前厚生等級
                If IsNumeric(SanteiRowData.JUZEN_KOSEIRANK) Then
                    tempShahoSanteireader.JyuzenKounenToukyu = Integer.Parse(SanteiRowData.JUZEN_KOSEIRANK)
                Else
                    tempShahoSanteireader.JyuzenKounenToukyu = 0
                End If
                '支払期月数１
                If IsNumeric(SanteiRowData.SHIHARAIBASICMONTH1) Then
                    ' The three payment months, day counts and amounts are independent columns;
                    ' each is written only when its source text is numeric.
                    tempShahoSanteireader.ShiharaiKisoTsuki1 = Integer.Parse(SanteiRowData.SHIHARAIBASICMONTH1)
                End If
                '支払期月数２
                If IsNumeric(SanteiRowData.SHIHARAIBASICMONTH2) Then
                    tempShahoSanteireader.ShiharaiKisoTsuki2 = Integer.Parse(SanteiRowData.SHIHARAIBASICMONTH2)
                End If
                '支払期月数３
                If IsNumeric(SanteiRowData.SHIHARAIBASICMONTH3) Then
                    tempShahoSanteireader.ShiharaiKisoTsuki3 = Integer.Parse(SanteiRowData.SHIHARAIBASICMONTH3)
                End If
                '支払基礎日数１
                If IsNumeric(SanteiRowData.SHIHARAIBASICDAYS1) Then
                    tempShahoSanteireader.ShiharaiKisoNissu1 = Integer.Parse(SanteiRowData.SHIHARAIBASICDAYS1)
                End If
                '支払基礎日数１基準区分
                tempShahoSanteireader.ShiharaiKisoNissu1Kbn = False
                '支払基礎日数２
                If IsNumeric(SanteiRowData.SHIHARAIBASICDAYS2) Then
                    tempShahoSanteireader.ShiharaiKisoNissu2 = Integer.Parse(SanteiRowData.SHIHARAIBASICDAYS2)
                End If
                '支払基礎日数２基準区分
                tempShahoSanteireader.ShiharaiKisoNissu2Kbn = False
                '支払基礎日数３
                If IsNumeric(SanteiRowData.SHIHARAIBASICDAYS3) Then
                    tempShahoSanteireader.ShiharaiKisoNissu3 = Integer.Parse(SanteiRowData.SHIHARAIBASICDAYS3)
                End If
                '支払基礎日数３基準区分
                tempShahoSanteireader.ShiharaiKisoNissu3Kbn = False
                '金銭支払É
                If IsNumeric(SanteiRowData.SHIHARAIGAKU_KINSEN1) Then
                    tempShahoSanteireader.KinsenShiharai1 = Decimal.Parse(SanteiRowData.SHIHARAIGAKU_KINSEN1)
                End If
                '金銭支払É基準区分
                tempShahoSanteireader.KinsenShiharai1Kbn = False
                '金銭支払É
                If IsNumeric(SanteiRowData.SHIHARAIGAKU_KINSEN2) Then
                    tempShahoSanteireader.KinsenShiharai2 = Decimal.Parse(SanteiRowData.SHIHARAIGAKU_KINSEN2)
                End If
                '金銭支払É基準区分
                tempShahoSanteireader.KinsenShiharai2Kbn = False
                '金銭支払É
                If IsNumeric(SanteiRowData.SHIHARAIGAKU_KINSEN3) Then
                    tempShahoSanteireader.KinsenShiharai3 = Decimal.Parse(SanteiRowData.SHIHARAIGAKU_KINSEN3)
                End If
                '金銭支払É基準区分
                tempShahoSanteireader.KinsenShiharai3Kbn = False
                '現物支払É
                If IsNumeric(SanteiRowData.SHIKYUGAKU_GENBUTSU1) Then
                    tempShahoSanteireader.GenbutsuShiharai1 = Decimal.Parse(SanteiRowData.SHIKYUGAKU_GENBUTSU1)
                End If
                '現物支払É基準区分
                tempShahoSanteireader.GenbutsuShiharai1Kbn = False
                '現物支払É
                If IsNumeric(SanteiRowData.SHIKYUGAKU_GENBUTSU2) Then
                    tempShahoSanteireader.GenbutsuShiharai2 = Decimal.Parse(SanteiRowData.SHIKYUGAKU_GENBUTSU2)
                End If
                '現物支払É基準区分
                tempShahoSanteireader.GenbutsuShiharai2Kbn = False
                '現物支払É
                If IsNumeric(SanteiRowData.SHIKYUGAKU_GENBUTSU3) Then
                    ' The per-month totals that follow add the cash and in-kind amounts already on
                    ' the row, so they must run after both are assigned; a non-numeric source adds
                    ' the template's value, not the source text.
                    tempShahoSanteireader.GenbutsuShiharai3 = Decimal.Parse(SanteiRowData.SHIKYUGAKU_GENBUTSU3)
                End If
                '現物支払É基準区分
                tempShahoSanteireader.GenbutsuShiharai3Kbn = False
                '支払額計１
                tempShahoSanteireader.ShiharaiGakuKei1 = tempShahoSanteireader.KinsenShiharai1 + tempShahoSanteireader.GenbutsuShiharai1
                '支払額計２
                tempShahoSanteireader.ShiharaiGakuKei2 = tempShahoSanteireader.KinsenShiharai2 + tempShahoSanteireader.GenbutsuShiharai2
                '支払額計３
                tempShahoSanteireader.ShiharaiGakuKei3 = tempShahoSanteireader.KinsenShiharai3 + tempShahoSanteireader.GenbutsuShiharai3
                '支給額合計
                If IsNumeric(SanteiRowData.SHIKYUSUM) Then
                    ' The sum, average and corrected average are copied from the source as given
                    ' and not recomputed from the three months.
                    tempShahoSanteireader.ShikyuGoukei = Decimal.Parse(SanteiRowData.SHIKYUSUM)
                End If
                '支給額平均
                If IsNumeric(SanteiRowData.SHIKYUAVE) Then
                    tempShahoSanteireader.ShikyuHeikin = Decimal.Parse(SanteiRowData.SHIKYUAVE)
                End If
                '修正平均
                If IsNumeric(SanteiRowData.CORRECTIONAVE) Then
                    tempShahoSanteireader.ShuseiHeikin = Decimal.Parse(SanteiRowData.CORRECTIONAVE)
                End If
                '決定健保報酬
                If IsNumeric(SanteiRowData.KETTEI_KENPOSTANDARDMONTHRY) Then
                    tempShahoSanteireader.KetteiKenpoHoushu = Decimal.Parse(SanteiRowData.KETTEI_KENPOSTANDARDMONTHRY)
                End If
                '決定厚生報酬
                If IsNumeric(SanteiRowData.KETTEI_KOSEISTANDARDMONTHRY) Then
                    tempShahoSanteireader.KetteiKounenHoushu = Decimal.Parse(SanteiRowData.KETTEI_KOSEISTANDARDMONTHRY)
                End If
                '決定健保等級
                If IsNumeric(SanteiRowData.KETTEI_KENPORANK) Then
                    ' Falls back to 0 like the prior grade, so the differences below always have
                    ' two numbers to subtract.
                    tempShahoSanteireader.KetteiKenpoToukyu = Integer.Parse(SanteiRowData.KETTEI_KENPORANK)
                Else
                    tempShahoSanteireader.KetteiKenpoToukyu = 0
                End If
                '決定厚生等級
                If IsNumeric(SanteiRowData.KETTEI_KOSEIRANK) Then
                    tempShahoSanteireader.KetteiKounenToukyu = Integer.Parse(SanteiRowData.KETTEI_KOSEIRANK)
                Else
                    tempShahoSanteireader.KetteiKounenToukyu = 0
                End If
                '健保等級差
                If IsNumeric(SanteiRowData.KENPORANKDIFFERENCE) Then
                    ' The source difference only decides whether a value is written; the value
                    ' itself is the absolute gap between the decided and prior grades set above:
                    ' decided 18 and prior 20 gives 2, and a non-numeric prior grade (0) with
                    ' decided 20 gives 20.
                    tempShahoSanteireader.KenpoToukyuSa = Math.Abs(tempShahoSanteireader.KetteiKenpoToukyu - tempShahoSanteireader.JyuzenKenpoToukyu)
                End If
                '厚生等級差
                If IsNumeric(SanteiRowData.KOSEIRANKDIFFERENCE) Then
                    ' Same rule for the pension grades, so this must also stay after both pension
                    ' grade assignments.
                    tempShahoSanteireader.KounenToukyuSa = Math.Abs(tempShahoSanteireader.KetteiKounenToukyu - tempShahoSanteireader.JyuzenKounenToukyu)
                End If
                '遡及支払額
                If IsNumeric(SanteiRowData.SOKYUSHIHARAIGAKU) Then
                    ' Retroactive payment and deduction difference are copied only when numeric,
                    ' otherwise the template value stays.
                    tempShahoSanteireader.SokyuShiharai = Decimal.Parse(SanteiRowData.SOKYUSHIHARAIGAKU)
                End If
                '諸控除差額
                If IsNumeric(SanteiRowData.SYOKOKYUDIFFERENCEMONTHRY) Then
                    tempShahoSanteireader.ShokoukyuSa = Decimal.Parse(SanteiRowData.SYOKOKYUDIFFERENCEMONTHRY)
                End If
            Next
            ' Merge appends the filled template rows to ret.
            ret.Merge(tempShahoSantei)
        Next
        ' Holds the merged rows from every source row that passed the filter.
        Return ret
    End Function

End Class

' Fills a labour-insurance declaration form for the current client. It opens one of two form
' layouts, then writes the client name and the era-dated headers. It prints headcounts and wages
' for each row of T_NkyRodoHokenSantei. It then derives thousand-yen bases and premium amounts
' from the total row and the rates in the customize info. OutputEdit needs an OutputInfoItem whose
' Data holds both tables and whose Customize is a NkyRodoHokenOutputCustomInfo. Locals carry the
' total-row sums out of the row loop into the premium calculations, so the loop must finish before
' any base is computed. The private Edit helpers blank zero or empty values and apply the fixed
' number formats declared as constants.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' Report editor built on EditBase that keeps no per-call state of its own, so each OutputEdit call
''' works only from its arguments and UserContext.
''' </summary>
<ClassVersion("10.2.0")> _
    Public Class NkyRodoHokenEdit
    Inherits EditBase
    ''' <summary>
    ''' Table whose first row supplies the client name printed as KaishaName; an empty table fails
    ''' at Rows(0).
    ''' </summary>
    Private Const CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"              ' 顧問先情報
    Private Const KomonsakiName As String = "KomonsakiName"           ' 顧問先名
    ''' <summary>
    ''' Form opened when FromJigyoNendo is before 2021-01-01; later dates open the NkyRodoHoken2021
    ''' layout instead.
    ''' </summary>
    Private Const NkyRodoHoken As String = "NkyRodoHoken"
    ''' <summary>
    ''' Table of period rows: indexes 0–14 are detail rows and index 15 and above go to the total
    ''' branch (TotalRow).
    ''' </summary>
    Private Const NkyRodoHokenSantei As String = "T_NkyRodoHokenSantei"
    ''' <summary>
    ''' レイヤー
    ''' </summary>
    ''' <remarks></remarks>
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    ''' <summary>
    ''' 定数[4]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const FOUR As Integer = 4
    ''' <summary>
    ''' 定数[1]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ONE As Integer = 1

    ''' <summary>
    ''' 定数[3]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const THREE As Integer = 3
    ''' <summary>
    ''' 定数[31]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const THREEONE As Integer = 31
    ''' <summary>
    ''' 月
    ''' </summary>
    ''' <remarks></remarks>
    Private Const MONTH As String = "月"
    ''' <summary>
    ''' フォーマット[##0]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format3 As String = "##0"
    ''' <summary>
    ''' フォーマット[####]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format4 As String = "####"
    ''' <summary>
    ''' フォーマット[###,##0]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format7 As String = "###,##0"
    ''' <summary>
    ''' フォーマット[###.###]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format71 As String = "###.###"
    ''' <summary>
    ''' フォーマット[##0.###]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format71_Zero As String = "##0.###"
    ''' <summary>
    ''' フォーマット[###,###,##0]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format11 As String = "###,###,##0"
    ''' <summary>
    ''' フォーマット[#,###,###,###]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format14 As String = "#,###,###,###"
    ''' <summary>
    ''' フォーマット[#,###,###,##0]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format14_Zero As String = "#,###,###,##0"
    ''' <summary>
    ''' フォーマット[##########0]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format11_FULL As String = "##########0"
    ''' <summary>
    ''' フォーマット[###,###,###]
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Format12 As String = "###,###,###"
    ''' <summary>
    ''' 給与総額終了年月
    ''' </summary>
    ''' <remarks></remarks>
    Private Const KyuyoEndRow As Integer = 11
    ''' <summary>
    ''' 賞与開始年月
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ShoyoStartRow As Integer = 12

    ''' <summary>
    ''' 合計
    ''' </summary>
    ''' <remarks></remarks>
    Private Const TotalRow As Integer = 15

    ''' <summary>
    ''' スペース定数
    ''' </summary>
    ''' <remarks></remarks>
    Public Const STR_SPACE As String = " "

    ''' <summary>
    ''' 0定数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_ZERO As String = "0"
    ''' <summary>
    ''' 帳票作成を行います。
    ''' </summary>
    ''' <param name="Report">印刷用Engineオブジェクト</param>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        ' DirectCast throws InvalidCastException if Customize holds another type; this object
        ' supplies the averages, rates and declared premium used after the row loop.
        Dim cusInfo As NkyRodoHokenOutputCustomInfo = _
            DirectCast(info.Customize, NkyRodoHokenOutputCustomInfo)
        ' Set once the bases are known; when True, only the combined base and amount columns are
        ' filled, in both the confirmed and the estimated sections.
        Dim kakuteiRodoHokenPositive As Boolean
        ' Tracks whether a FormClose call is still owed, so the Finally block closes the form only
        ' when an exception left it open.
        Dim isFormOpen As Boolean = False

        Dim JutoGaku As Decimal                                     '充当額
        Dim FusoukuGaku As Decimal                                  '不足額
        Dim kaisanKojinNenkinryoGaku As Decimal                     '概算保険料額
        Dim RoSaiGokeiChingin As Decimal                            '労災保険対象者分の賃金総額
        Dim koyoGokeiChingin As Decimal                             '雇用保険被保険者分の賃金総額
        Dim konenreiGokeiChingin As Decimal                         '高年齢労働者分の賃金総額
        ' The four base variables hold whole thousand-yen values once computed and stay 0 if no
        ' total row is read.
        Dim TaisyoshaChinginG As Decimal                            '労災保険対象者分の算定基礎額（千円）
        Dim TaisyoshaHokenryoG As Decimal                           '雇用保険被保険者分の算定基礎額（千円）
        Dim KakuteiKisoKojinnNenkin As Decimal                      '高年齢労働者分の算定基礎額（千円）
        Dim KakuteiKisoKyokaikenkou As Decimal                      '保険料算定対象者分の算定基礎額（千円）
        Dim gaisanRosaiTaisyosyaBunGk As Decimal                    '概算労災保険分額
        Dim gaisanKoyoTaisyosyaBunGk As Decimal                     '概算雇用保険分額
        Dim kakuteiRosaiHokenBunKingaku As Decimal                  '確定労災保険分額
        Dim kakuteiRodoshaBunKingaku As Decimal                     '確定高年齢労働者分額
        Dim kakuteiTaisyoshaBunKingaku As Decimal                   '確定保険料算定対象者分額
        Dim kakuteiIppanKyosyutsuKingaku As Decimal                 '一般拠出金額
        ' Holds the confirmed premium until the surplus and shortage checks, then is overwritten
        ' with the estimated premium in the combined case.
        Dim mariyo As Decimal                                       '確定保険料額
        ' DateUtil turns Gregorian dates into era name and era year, and lists the era names used
        ' to strip the bonus-row label.
        Dim dateClass As New DateUtil

        Try
            isFormOpen = False

            ' Compare returns 0 or less when FromJigyoNendo is on or after 2021-01-01; e.g. a
            ' start of 2021-04-01 opens the 2021 layout and 2020-04-01 opens the older one.
            If System.DateTime.Compare(New DateTime(2021, 1, 1), UserContext.Komonsaki.FromJigyoNendo) <= 0 Then
                Report.FormOpen("NkyRodoHoken2021", True)
            Else

                Report.FormOpen(NkyRodoHoken, True)

            End If
            ' Set only after FormOpen succeeds, so a failing open does not cause a close in
            ' Finally.
            isFormOpen = True

            'レイヤーを指定します
            Report.LayerSet(LEIYA)
            'データ出力
            Me.PositionSetting(Report, info)

            'BSC1 会社情報を出力します。
            Report.Text("KaishaName", NStr(info.Data.Tables(CmmKomonsakiInfo). _
                Rows(0).Item(KomonsakiName)).TrimEnd)
            'ヘッダー部項目
            Dim eraYearFrom As JapaneseEra = (dateClass.ToJapaneseEra _
                                                          (CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year))))
            ' The header era comes from April 1 of the year before FromJigyoNendo's year; e.g. a
            ' start in 2023 uses 2022-04-01.
            Report.Text("Era-00", eraYearFrom.Era)

            Dim strYearFrom As String = String.Empty
            ' Era year 1 prints as 元 instead of a number; other years are right-aligned in two
            ' characters, so 5 becomes " 5".
            If eraYearFrom.Year = 1 Then
                strYearFrom = "元"
            Else
                strYearFrom = String.Format("{0, 2}", eraYearFrom.Year)
            End If
            Report.Text("Year-00", strYearFrom)
            '1年前の年号
            Dim eraYearFromKonen As JapaneseEra = (dateClass.ToJapaneseEra _
                                                (CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year))))
            Dim strYearKonen As String = String.Empty
            ' Uses the same date as the header but joins era and year into one string, e.g. the
            ' era text followed by " 4", or by 元 in year 1.
            If eraYearFromKonen.Year = 1 Then
                strYearKonen = String.Format("{0}元", eraYearFromKonen.Era)
            Else
                strYearKonen = String.Format("{0}{1,2}", eraYearFromKonen.Era, eraYearFromKonen.Year)
            End If

            Report.Text("KonenreiYMD", strYearKonen)

            ' The age cut-off date is April 1 sixty-five years before FromJigyoNendo's year; e.g.
            ' 2023 gives 1958-04-01, whose era and year go to separate fields.
            Dim eraYearbirthday As JapaneseEra = (dateClass.ToJapaneseEra _
                                                                      (CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.AddYears(-65).Year))))
            Report.Text("KonenreiGengo", eraYearbirthday.Era)
            Dim strBirthDay As String = String.Empty
            If eraYearbirthday.Year = 1 Then
                strBirthDay = "元"
            Else
                strBirthDay = String.Format("{0,2}", eraYearbirthday.Year)
            End If
            Report.Text("KonenreiBirthday", strBirthDay)

            '各月毎データ出力
            For i = 0 To info.Data.Tables(NkyRodoHokenSantei).Select(String.Empty, "MeisaiID ASC").Length - 1
                With info.Data.Tables(NkyRodoHokenSantei).Rows(i)


                    ' Rows at index 15 or above take the total branch; if there are several, each
                    ' overwrites the total fields and the last one's sums are kept.
                    If Not i >= TotalRow Then
                        ' Field names carry the 1-based row number padded to two digits, e.g. i =
                        ' 0 writes Year-01 and i = 14 writes Year-15.
                        If Not i = ShoyoStartRow Then
                            Report.Text("Year-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                NStr(.Item("TsukiBetsuUchiwake")))

                        Else

                            ' For index 12 only, an era name is removed from the label before it
                            ' is printed.
                            Dim koumokuKomAlgoStr As String = NStr(.Item("TsukiBetsuUchiwake"))
                            Dim shriminName As String = String.Empty
                            ' Eras are scanned from the last entry back to the first, and only the
                            ' first name found is removed (every occurrence of it); if none
                            ' matches, the label prints unchanged.
                            For index As Integer = dateClass.JapaneseEraInfoCollectionCount - 1 To 0 Step -1
                                shriminName = dateClass.JapaneseEraInfoCollectionInfo(index).Name
                                If koumokuKomAlgoStr.Contains(shriminName) Then
                                    koumokuKomAlgoStr = koumokuKomAlgoStr.Replace(shriminName, String.Empty)
                                    Exit For
                                End If
                            Next
                            Report.Text("Year-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                        koumokuKomAlgoStr)
                        End If
                        ' Headcounts print only for indexes 0–11, so rows 12–14 carry wages
                        ' without counts; Format4 is all "#", so a zero count prints blank.
                        If i <= KyuyoEndRow Then
                            'SC16
                            Report.Text("RoSaiGokeiSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    Format(NInt(.Item("RosaiHokenIppanRodoshaSu")), Format4))


                            'SC22
                            Report.Text("KoyoGokeiSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    Format(NInt(.Item("KoyoHokenHiHokenshaSu")), Format4))


                        End If

                        'SC20
                        Report.Text("RoSaiGokeiChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                            Format(NDec(.Item("RosaiHokenIppanRodoshaKingaku")), Format14))

                        '                        SC24
                        Report.Text("KoyoGokeiChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                            Format(NDec(.Item("KoyoHokenHiHokenshaKingaku")), Format14))

                        If i <= KyuyoEndRow Then
                            ' When JoyoRodoshaKingakuKbn is true, every count comes from its
                            ' Uwagaki column instead of the regular column.
                            If Not NBool(.Item("JoyoRodoshaKingakuKbn")) Then
                                Report.Text("JyoyoRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("JoyoRodoshaSu")))


                                Report.Text("YakuinRodoshaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("YakuinRodoshaSu")))


                                '        SC31
                                Report.Text("RinjiRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("RinjiRodoShaSu")))
                                '      SC33
                                Report.Text("HihokenShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("HiHokenshaSu")))

                                '         SC34
                                Report.Text("YakuinHihokenShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("YakuinHiHokenshaSu")))

                                '        SC36
                                Report.Text("UchiRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("KonenreiHiHokenshaSu")))
                            Else
                                Report.Text("JyoyoRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditSu(.Item("JoyoRodoshaSuUwagaki")))


                                Report.Text("YakuinRodoshaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("YakuinRodoshaSuUwagaki")))


                                '        SC31
                                Report.Text("RinjiRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("RinjiRodoShaSuUwagaki")))
                                '      SC33
                                Report.Text("HihokenShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("HiHokenshaSuUwagaki")))

                                '         SC34
                                Report.Text("YakuinHihokenShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("YakuinHiHokenshaSuUwagaki")))

                                '        SC36
                                Report.Text("UchiRodoShaSu-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                    EditSu(.Item("KonenreiHiHokenshaSuUwagaki")))
                            End If
                        End If


                        'SCx
                        If Not NBool(.Item("JoyoRodoshaKingakuKbn")) Then
                            '        SC30
                            Report.Text("JyoyoRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("JoyoRodoshaKingaku")))


                            '        SC32
                            Report.Text("YakuinRodoshaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("YakuinRodoshaKingaku")))


                            '        SC32
                            Report.Text("RinjiRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("RinjiRodoShaKingaku")))
                            '         SC35
                            Report.Text("HihokenShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("HiHokenshaKingaku")))


                            '        SC35
                            Report.Text("YakuinHihokenShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("YakuinHiHokenshaKingaku")))

                            '         SC37
                            Report.Text("UchiRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("KonenreiHiHokenshaKingaku")))
                        Else
                            '        SC30
                            Report.Text("JyoyoRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("JoyoRodoshaKingakuUwagaki")))


                            '        SC32
                            Report.Text("YakuinRodoshaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("YakuinRodoshaKingakuUwagaki")))


                            '        SC32
                            Report.Text("RinjiRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("RinjiRodoShaKingakuUwagaki")))
                            '         SC35
                            Report.Text("HihokenShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("HiHokenshaKingakuUwagaki")))


                            '        SC35
                            Report.Text("YakuinHihokenShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("YakuinHiHokenshaKingakuUwagaki")))

                            '         SC37
                            Report.Text("UchiRodoShaChingin-" + (i + 1).ToString.PadLeft(2, "0"c), _
                                EditChingIn(.Item("KonenreiHiHokenshaKingakuUwagaki")))
                        End If

                    Else                                        '合計

                        '33
                        Report.Text("JyoyoRodoShaChinginGokei", Format(NDec(.Item("JoyoRodoshaKingaku")), Format14_Zero))
                        '35
                        Report.Text("YakuinRodoshaChinginGokei", Format(NDec(.Item("YakuinRodoshaKingaku")), Format14_Zero))
                        '35
                        Report.Text("RinjiRodoShaChinginGokei", Format(NDec(.Item("RinjiRodoShaKingaku")), Format14_Zero))
                        '32
                        Report.Text("RoSaiGokeiChinginGokei", Format(NDec(.Item("RosaiHokenIppanRodoshaKingaku")), Format14_Zero))
                        '38
                        Report.Text("HihokenShaChinginGokei", Format(NDec(.Item("HiHokenshaKingaku")), Format14_Zero))
                        '38
                        Report.Text("YakuinHihokenShaChinginGokei", Format(NDec(.Item("YakuinHiHokenshaKingaku")), Format14_Zero))

                        '34
                        Report.Text("KoyoGokeiChinginGokei", Format(NDec(.Item("KoyoHokenHiHokenshaKingaku")), Format14_Zero))
                        '40
                        Report.Text("UchiRodoShaChinginGokei", Format(NDec(.Item("KonenreiHiHokenshaKingaku")), Format14_Zero))

                        ' Keeps the total row's three wage sums for the base calculations after
                        ' the loop; if no row reaches index 15 they stay 0.
                        RoSaiGokeiChingin = NDec(.Item("RosaiHokenIppanRodoshaKingaku"))
                        konenreiGokeiChingin = NDec(.Item("KonenreiHiHokenshaKingaku"))
                        koyoGokeiChingin = NDec(.Item("KoyoHokenHiHokenshaKingaku"))


                    End If

                End With
            Next

            '概算保険料率
            Dim buntanRoudouGaidaKingaku As Decimal = NDec(cusInfo.GaisanGokei)
            '確定保険料率
            Dim buntanRoudouKakuteiKingaku As Decimal = NDec(cusInfo.KakuteiGokei)
            'Label 1 ~ Label 2
            Report.Text("HeikinRodoshaSu", cusInfo.AverageRodoshaSu)

            'SC A
            TaisyoshaChinginG = Math.RoundDown(Math.Divide(RoSaiGokeiChingin, 1000, 10), 0)
            ' Labour-accident base in thousands: the total is divided by 1000 at 10-digit
            ' precision and rounded down, e.g. 12,345,678 becomes 12,345; Format7 prints zero as
            ' "0".
            Report.Text("RoSaiGokeiChinginB", Format(TaisyoshaChinginG, Format7))


            'SC C

            Report.Text("HeikinHihokenshaSu", cusInfo.AverageHiHokenshaSu)
            '                SC D
            TaisyoshaHokenryoG = Math.RoundDown(Math.Divide(koyoGokeiChingin, 1000, 10), 0)
            ' Employment-insurance base in thousands, derived the same way, e.g. 10,000,000
            ' becomes 10,000.
            Report.Text("KoyoGokeiChinginD", Format(NDec(TaisyoshaHokenryoG), Format7))


            ' SC F
            Report.Text("HeikinKoenreiRodoshaSu", cusInfo.AverageKonenreishaSu)

            ' Base for the 65-and-over workers in thousands, e.g. 2,500,000 becomes 2,500.
            KakuteiKisoKojinnNenkin = Math.RoundDown(Math.Divide(konenreiGokeiChingin, 1000, 10), 0)
            Report.Text("UchiRodoShaChinginF", Format(KakuteiKisoKojinnNenkin, Format7))

            ' The employment rate is charged on this base: the employment base minus the
            ' 65-and-over base, e.g. 10,000 − 2,500 = 7,500.
            KakuteiKisoKyokaikenkou = Decimal.Subtract(TaisyoshaHokenryoG, KakuteiKisoKojinnNenkin)
            Report.Text("KoyoGokeiChinginSai", Format(NDec(KakuteiKisoKyokaikenkou), Format7))

            'SC E
            If TaisyoshaChinginG.CompareTo(KakuteiKisoKyokaikenkou) = 0 Then
                ' Equal bases let one combined line carry the whole premium; with the example
                ' figures, 12,345 ≠ 7,500, so the split lines are used.
                kakuteiRodoHokenPositive = True

            Else
                kakuteiRodoHokenPositive = False

            End If

            ' In the combined case only the total base and amount are written, and the split
            ' fields receive empty text.
            If kakuteiRodoHokenPositive Then
                'sc 109
                Report.Text("KakuteiRodoHokenRyoKiso", NStr(NDec(TaisyoshaChinginG)).TrimEnd.PadLeft(9, _
                            ChrW(32)))


                Report.Text("KakuteiRosaiHokenBunKiso", String.Empty)

                Report.Text("KakuteiTekishaBunKiso", String.Empty)
                Report.Text("KakuteiRodoshaBunKiso", String.Empty)
                Report.Text("KakuteiTaisyoshaBunKiso", String.Empty)

                ' Confirmed premium is the base times KakuteiGokei, rounded down, e.g. 12,345 ×
                ' 18.5 = 228,382.5 → 228,382.
                mariyo = Math.RoundDown(Decimal.Multiply(NDec(TaisyoshaChinginG), NDec(buntanRoudouKakuteiKingaku)), 0)

                ' editMoneyNoComma prints digits without separators, with at least "0"; the result
                ' is left-padded with spaces to 11 characters, the value of KyuyoEndRow.
                Report.Text("KakuteiRodoHokenRyoKingaku", editMoneyNoComma(NStr(Decimal.Truncate(CDec(mariyo)))).TrimEnd.PadLeft(KyuyoEndRow, ChrW(32)))


                Report.Text("KakuteiRosaiHokenBunKingaku", String.Empty)
                Report.Text("KakuteiRodoshaBunKingaku", String.Empty)
                Report.Text("KakuteiTaisyoshaBunKingaku", String.Empty)
            Else
                'sc 113~117
                Report.Text("KakuteiRodoHokenRyoKiso", String.Empty)


                'SC 119
                Report.Text("KakuteiRosaiHokenBunKiso", NStr(NDec(TaisyoshaChinginG)).TrimEnd.PadLeft(9, _
                            ChrW(32)))

                'sc 121
                Report.Text("KakuteiTekishaBunKiso", NStr(TaisyoshaHokenryoG).TrimEnd.PadLeft(9, _
                            ChrW(32)))
                'SC 123
                Report.Text("KakuteiRodoshaBunKiso", NStr(Decimal.Truncate(Decimal.Divide(konenreiGokeiChingin, 1000))).TrimEnd.PadLeft(9, _
                            ChrW(32)))
                '                            SC 125
                Report.Text("KakuteiTaisyoshaBunKiso", NStr(KakuteiKisoKyokaikenkou).TrimEnd.PadLeft(9, _
                            ChrW(32)))


                '                            SC127
                kakuteiRosaiHokenBunKingaku = Math.RoundDown(Decimal.Multiply(NDec(TaisyoshaChinginG), NDec(cusInfo.KakuteiRosai)), 0)


                ' Labour-accident part: base × KakuteiRosai, rounded down, e.g. 12,345 × 3 =
                ' 37,035.
                Report.Text("KakuteiRosaiHokenBunKingaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(kakuteiRosaiHokenBunKingaku)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))
                '                            SC129
                kakuteiRodoshaBunKingaku = Decimal.Multiply(Decimal.Truncate(Decimal.Divide(konenreiGokeiChingin, 1000)), NDec(cusInfo.KakuteiKoyo))
                ' The 65-and-over part multiplies the truncated thousand-yen value by KakuteiKoyo
                ' without rounding; the fraction is dropped only when printed, e.g. 2,500 × 15.5 =
                ' 38,750.
                Report.Text("KakuteiRodoshaBunKingaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(kakuteiRodoshaBunKingaku)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))


                '                            SC131
                kakuteiTaisyoshaBunKingaku = Math.RoundDown(Decimal.Multiply(NDec(KakuteiKisoKyokaikenkou), NDec(cusInfo.KakuteiKoyo)), 0)
                ' Employment part charges KakuteiKoyo on the difference base, e.g. 7,500 × 15.5 =
                ' 116,250.
                Report.Text("KakuteiTaisyoshaBunKingaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(kakuteiTaisyoshaBunKingaku)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))

                ' The total confirmed premium adds only the labour-accident and employment parts,
                ' and the printed 65-and-over amount is not included, e.g. 37,035 + 116,250 =
                ' 153,285.
                mariyo = Decimal.Add(kakuteiRosaiHokenBunKingaku, kakuteiTaisyoshaBunKingaku)
                Report.Text("KakuteiRodoHokenRyoKingaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(mariyo)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))
            End If
            '                ' Ｆ
            Report.Text("KakuteiIpanKyosyutsuKiso", NStr(NDec(TaisyoshaChinginG)).TrimEnd.PadLeft(9, _
                        ChrW(32)))

            ' Rates print with up to three decimals through EditGamen; KakuteiKoyo fills both the
            ' 65-and-over and the difference rate fields.
            Report.Text("KakuteiRodoHokenRyoRitsu", EditGamen(NStr(buntanRoudouKakuteiKingaku)))
            Report.Text("KakuteiRosauHokenBunRitsu", EditGamen(cusInfo.KakuteiRosai))
            Report.Text("KakuteiRodoshaBunRitsu", EditGamen(cusInfo.KakuteiKoyo))
            Report.Text("KakuteiTaisyoshaBunRitsu", EditGamen(cusInfo.KakuteiKoyo))

            '一般拠出金
            Report.Text("KakuteiIpanKyosyutsuRitsu", Format(NDec(cusInfo.IppanRitsu), Format71_Zero))
            ' General contribution is the labour-accident base times IppanRitsu; it is not rounded
            ' first and is only truncated when printed, e.g. 12,345 × 0.02 = 246.9 → 246.
            kakuteiIppanKyosyutsuKingaku = Decimal.Multiply(NDec(TaisyoshaChinginG), NDec(cusInfo.IppanRitsu))
            Report.Text("KakuteiIpanKyosyutsuKingaku", editMoneyNoComma(NStr _
                        (Decimal.Truncate(kakuteiIppanKyosyutsuKingaku))).TrimEnd.PadLeft(KyuyoEndRow, _
                        ChrW(32)))

            ' Written as empty here; only the combined estimated branch below writes a value into
            ' it.
            Report.Text("KaisanRodoHokenRyoKiso", String.Empty)

            'SC 156
            If Not String.Empty.Equals(cusInfo.ShinkokuHokenRyo) And CDec(0) < NDec(cusInfo.ShinkokuHokenRyo) - mariyo Then
                ' Must run before the estimated section because mariyo is overwritten there; a
                ' declared premium above the confirmed one prints the surplus, e.g. 200,000 −
                ' 153,285 = 46,715.
                JutoGaku = Decimal.Subtract(NDec(cusInfo.ShinkokuHokenRyo), NDec(mariyo))

                Report.Text("JutoGaku", Format(JutoGaku, Format11))
            End If

            'SC 162
            If Not String.Empty.Equals(cusInfo.ShinkokuHokenRyo) And NDec(cusInfo.ShinkokuHokenRyo) - mariyo < CDec(0) Then
                ' A declared premium below the confirmed one prints the shortage as a positive
                ' number, e.g. 150,000 − 153,285 → 3,285; equal amounts print neither field.
                FusoukuGaku = Decimal.Subtract(NDec(cusInfo.ShinkokuHokenRyo), NDec(mariyo))
                Report.Text("FusoukuGaku", Format(System.Math.Abs(FusoukuGaku), Format11))
            End If

            ' The estimated section reuses the combined-or-split choice made for the confirmed
            ' premium, with the Gaisan rates in place of the Kakutei rates.
            If kakuteiRodoHokenPositive Then
                '57
                Report.Text("KaisanRodoHokenRyoKiso", NStr(NDec(TaisyoshaChinginG)).TrimEnd.PadLeft(9, _
                            ChrW(32)))

                '58
                Report.Text("KaisanRosaiHokenBunKiso", String.Empty)

                '59
                Report.Text("KaisanTekishaBunKiso", String.Empty)
                '60
                Report.Text("KaisanRodoshaBunKiso", String.Empty)
                '61
                Report.Text("KaisanTaisyoshaBunKiso", String.Empty)

                ' Combined estimated premium is the base times GaisanGokei, rounded down, stored
                ' back into mariyo.
                mariyo = Math.RoundDown(Decimal.Multiply(NDec(TaisyoshaChinginG), NDec(buntanRoudouGaidaKingaku)), 0)
                Report.Text("KaisanRodoHokenRyoGaku", editMoneyNoComma(NStr(Decimal.Truncate(CDec(mariyo)))).TrimEnd.PadLeft(KyuyoEndRow, ChrW(32)))

                Report.Text("KaisanRosaiHokenBunKingaku", String.Empty)
                Report.Text("KaisanRodoshaBunKingaku", String.Empty)
                Report.Text("KaisanTaisyoshaBunKingaku", String.Empty)
            Else
                '57
                Report.Text("KaisanRodoHokenRyoKiso", String.Empty)
                '58
                Report.Text("KaisanRosaiHokenBunKiso", NStr(TaisyoshaChinginG).TrimEnd.PadLeft(9, _
                            ChrW(32)))

                '59
                Report.Text("KaisanTekishaBunKiso", NStr(TaisyoshaHokenryoG).TrimEnd.PadLeft(9, _
                            ChrW(32)))
                '60
                Report.Text("KaisanRodoshaBunKiso", NStr(Decimal.Truncate(Decimal.Divide(konenreiGokeiChingin, 1000))).TrimEnd.PadLeft(9, _
                            ChrW(32)))
                '61
                Report.Text("KaisanTaisyoshaBunKiso", NStr(KakuteiKisoKyokaikenkou).TrimEnd.PadLeft(9, _
                            ChrW(32)))

                '62
                gaisanRosaiTaisyosyaBunGk = Math.RoundDown(Decimal.Multiply(NDec(TaisyoshaChinginG), NDec(cusInfo.GaisanRosai)), 0)
                ' Estimated labour-accident part: base × GaisanRosai, rounded down.
                Report.Text("KaisanRosaiHokenBunGaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(gaisanRosaiTaisyosyaBunGk)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))
                '63
                gaisanKoyoTaisyosyaBunGk = Math.RoundDown(Decimal.Multiply(NDec(KakuteiKisoKyokaikenkou), NDec(cusInfo.GaisanKoyo)), 0)
                ' Estimated employment part on the difference base; no estimated 65-and-over
                ' amount is computed, only its base is printed.
                Report.Text("KaisanTaisyoshaBunGaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(gaisanKoyoTaisyosyaBunGk)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))

                ' The estimated total is the sum of the two rounded parts.
                kaisanKojinNenkinryoGaku = Decimal.Add(gaisanRosaiTaisyosyaBunGk, gaisanKoyoTaisyosyaBunGk)
                Report.Text("KaisanRodoHokenRyoGaku", editMoneyNoComma(NStr _
                            (Decimal.Truncate(CDec(kaisanKojinNenkinryoGaku)))).TrimEnd.PadLeft(KyuyoEndRow, _
                            ChrW(32)))

            End If

            '期間（FROM：元号）
            Dim kakuteiFrom As JapaneseEra = dateClass.ToJapaneseEra _
                        (CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.AddYears(-1).Year)))
            ' The confirmed period runs from April 1 of the previous year to March 31 of
            ' FromJigyoNendo's year, e.g. 2022-04-01 to 2023-03-31 for a start in 2023.
            Report.Text("KakuTeiEraFrom", kakuteiFrom.Era)

            '期間（FROM：年）
            Dim StrYear As String = String.Empty
            ' Same 元 rule as the header; month and day below are padded to two characters, so 4
            ' prints as " 4".
            If kakuteiFrom.Year = 1 Then
                StrYear = "元"
            Else
                StrYear = String.Format("{0,2}", kakuteiFrom.Year)
            End If
            Report.Text("KakuTeiYearFrom", StrYear)

            '期間（FROM：月）
            Report.Text("KakuTeiMonthFrom", NStr(FOUR).TrimEnd.PadLeft(2, _
                                           ChrW(32)))
            '期間（FROM：日）
            Report.Text("KakuTeiDayFrom", NStr(ONE).TrimEnd.PadLeft(2, _
                                          ChrW(32)))

            '期間（TO：元号）
            Dim kakuteiTo As JapaneseEra = dateClass.ToJapaneseEra _
                        (CDate(String.Format("{0}/03/31", UserContext.Komonsaki.FromJigyoNendo.Year)))
            Report.Text("KakuTeiEraTo", kakuteiTo.Era)

            '期間（TO：年）
            Dim StrYearTo As String = String.Empty
            If kakuteiTo.Year = 1 Then
                StrYearTo = "元"
            Else
                StrYearTo = String.Format("{0,2}", kakuteiTo.Year)
            End If
            Report.Text("KakuTeiYearTo", StrYearTo)

            '期間（TO：月）

            Report.Text("KakuTeiMonthTo", NStr(THREE).TrimEnd.PadLeft(2, _
                                           ChrW(32)))

            '期間（TO：日）
            Report.Text("KakuTeiDayTo", NStr(THREEONE).TrimEnd.PadLeft(2, _
                                          ChrW(32)))


            ' EditGamen blanks only an empty string, so this Decimal is always formatted; under
            ' "###.###" a zero rate prints blank and 3 prints as "3".
            Report.Text("KaisanRodoHokenRyoRitsu", EditGamen(buntanRoudouGaidaKingaku))

            Report.Text("KaisanRosauHokenBunRitsu", EditGamen(cusInfo.GaisanRosai))

            Report.Text("KaisanTaisyoshaBunRitsu", EditGamen(cusInfo.GaisanKoyo))


            Dim kaisanFrom As JapaneseEra = dateClass.ToJapaneseEra _
                (CDate(String.Format("{0}/04/01", UserContext.Komonsaki.FromJigyoNendo.Year)))
            ' The estimated period is the following year, from April 1 of FromJigyoNendo's year to
            ' March 31 of the next, e.g. 2023-04-01 to 2024-03-31.
            Report.Text("KaisanEraFrom", kaisanFrom.Era)

            Dim StrYearFrom1 As String = String.Empty
            If kaisanFrom.Year = 1 Then
                StrYearFrom1 = "元"
            Else
                StrYearFrom1 = String.Format("{0,2}", kaisanFrom.Year)
            End If
            Report.Text("KaisanYearFrom", StrYearFrom1)

            Report.Text("KaisanMonthFrom", NStr(FOUR).TrimEnd.PadLeft(2, _
                                            ChrW(32)))

            Report.Text("KaisanDayFrom", NStr(ONE).TrimEnd.PadLeft(2, _
                                               ChrW(32)))

            Dim kaisanTo As JapaneseEra = dateClass.ToJapaneseEra _
                     (CDate(String.Format("{0}/03/31", UserContext.Komonsaki.FromJigyoNendo.AddYears(1).Year)))
            Report.Text("KaisanEraTo", kaisanTo.Era)

            Dim StrYearTo2 As String = String.Empty
            If kaisanTo.Year = 1 Then
                StrYearTo2 = "元"
            Else
                StrYearTo2 = String.Format("{0,2}", kaisanTo.Year)
            End If
            Report.Text("kaisanYearTo", StrYearTo2)

            Report.Text("KaisanMonthTo", NStr(THREE).TrimEnd.PadLeft(2, _
                                           ChrW(32)))

            Report.Text("KaisanDayTo", NStr(THREEONE).TrimEnd.PadLeft(2, _
                                          ChrW(32)))

            ' The declared premium prints with separators; Format12 is all "#", so 0 prints blank.
            Report.Text("ShinkokuzumiHokenRyoGaku", Format(NDec(cusInfo.ShinkokuHokenRyo), Format12))

            ' The normal path closes the form and clears the flag so Finally does not close it a
            ' second time.
            Report.FormClose()
            isFormOpen = False

        Finally
            ' The flag is still set here only when an exception occurred after FormOpen; the
            ' exception still propagates after the close.
            If isFormOpen Then
                Report.FormClose()
            End If
        End Try

    End Sub
    ''' <summary>
    '''給与等の総額 の編集処理
    ''' </summary>
    ''' <param name="chingIn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditChingIn(ByVal chingIn As Object) As Object

        ' Zero wages print blank; other values use "###,###,###", e.g. 1234567 → 1,234,567.
        If 0 = NDec(chingIn).CompareTo(Decimal.Zero) Then
            chingIn = String.Empty
        Else
            chingIn = Format(NDec(chingIn), Format12)
        End If
        Return chingIn
    End Function
    ''' <summary>
    '''対象者数の編集処理
    ''' </summary>
    ''' <param name="su"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditSu(ByVal su As Object) As Object

        ' Zero headcounts print blank; other values are shown as whole numbers with "##0", e.g. 12
        ' → 12.
        If 0 = NDec(su).CompareTo(Decimal.Zero) Then
            su = String.Empty
        Else
            su = Format(NDec(su), Format3)
        End If
        Return su
    End Function
    ''' <summary>
    '''率 の編集処理
    ''' </summary>
    ''' <param name="gamen"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function EditGamen(ByVal gamen As Object) As Object

        ' Only an empty string is blanked; Nothing and non-string values go through NDec and print
        ' with up to three decimals, e.g. 18.5 → 18.5.
        If String.Empty.Equals(gamen) Then
            gamen = String.Empty
        Else
            gamen = Format(NDec(gamen), Format71)
        End If
        Return gamen
    End Function
    ''' <summary>
    '''金額 の編集処理：カンマあり
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editMoney(ByVal money As String) As String
        ' Nothing returns an empty string; other text goes through NDec and prints with thousands
        ' separators and at least one digit, e.g. "1234567" → 1,234,567.
        If money Is Nothing Then
            Return String.Empty
        End If

        Return Format(NDec(money), "##,###,##0")
    End Function
    ''' <summary>
    '''金額 の編集処理：カンマなし
    ''' </summary>
    ''' <param name="money"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function editMoneyNoComma(ByVal money As String) As String

        ' Same conversion without separators, e.g. "1234567" → 1234567 and "0" → 0; callers then
        ' left-pad the result to a fixed width.
        If money Is Nothing Then
            Return String.Empty
        End If
        Return Format(NDec(money), Format11_FULL)
    End Function


End Class

' Prints a report form with per-employee pay and insurance figures, five detail rows to a sheet.
' OutputEdit copies the incoming tables into printData and works out how many sheets are needed.
' It then opens one form per sheet, writes up to five rows into numbered field slots and closes
' the form again. The shared fields jimushoID and naibuID must be set from each row before the
' NkyHokenRow and CmmKomonsakiInfoRow properties are read, because those properties filter on
' them. Small helpers split postal codes and phone numbers and format amounts and year-month text,
' and GetSeiriCode builds the registration code shown on the sheet.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkySanteiKisoTodokeEdit の概要の説明です
''' </summary>
<ClassVersionAttribute("10.1.1")> _
Public Class NkySanteiKisoTodokeEdit
    Inherits EditBase

#Region "定数"
    ' 定数.フォーム名
    Private Const FORMNAME As String = "NkySanteiKisoTodoke"
    Private Const CLASSNAME As String = "NkySanteiKisoTodokeEdit"

    '定数.レイヤー
    Private Const LEIYA As String = "DATA, LABEL, WAKU"
    ''' <summary>
    ''' Layer lists passed to Report.LayerSet. The color list is used when printColorFlg is on and
    ''' the plain list otherwise, and each list goes with its own set of field names in OutputEdit.
    ''' </summary>
    Private Const LEIYA_COLOR As String = "DATA(COLOR), LABEL(COLOR), WAKU(COLOR)"

    '定数.年号
    Private Const MEIJI As String = "明治"
    ''' <summary>
    ''' Era names compared with the Era text from DateUtil.ToJapaneseEra. Only these four names are
    ''' mapped to a digit for the birthday field.
    ''' </summary>
    Private Const TAISYOU As String = "大正"
    Private Const SHOUWA As String = "昭和"
    Private Const HEISEI As String = "平成"

    ''' <summary>
    ''' A stored previous amount whose text is exactly 0 prints as a blank field rather than as 0.
    ''' </summary>
    Private Const STR_ZERO As String = "0"
    Private Const STR_ONE As String = "01"

    ''' <summary>
    ''' Patterns used by SetDataFormat. Both group thousands and print a single 0 for zero. FORMAT_2
    ''' is used for the three payment totals and FORMAT_1 for the other amounts.
    ''' </summary>
    Private Const FORMAT_1 As String = "##,###,##0"
    Private Const FORMAT_2 As String = "###,###,##0"

    Private Const SLASH As String = "/"
    ''' <summary>
    ''' HALF separates the era digit from the era-year, month and day digits in the printed
    ''' birthday.
    ''' </summary>
    Private Const HALF As String = "-"
    Private Const YEAR As String = "年"

    ''' <summary>
    ''' Table names used to reach tables by name, both in info.Data and in the copies kept in
    ''' printData.
    ''' </summary>
    Private Const M_CmmKomonsakiInfo As String = "M_CmmKomonsakiInfo"
    Private Const T_NkyShahoSantei As String = "T_NkyShahoSantei"
    Private Const M_NkyHoken As String = "M_NkyHoken"
    Private Const M_NkyJigyosho As String = "M_NkyJigyosho"

    ''' <summary>
    ''' Full-width dash that GetSeiriCode puts between the two parts of a registration code, only
    ''' when both parts are non-empty.
    ''' </summary>
    Private Const HAIFUN As String = "－"
#End Region

#Region "変数"
    '変数.出力データ
    Private printData As New DataSet
    '変数.色指示
    Private printColorFlg As Boolean = False

    ''' <summary>
    ''' Code of the current detail row. In per-code mode it is compared with the previous row's code
    ''' to end a sheet when the code changes.
    ''' </summary>
    Private jigyoshoCode As String = String.Empty
    ''' <summary>
    ''' Key of the current detail row. OutputEdit sets jimushoID and naibuID before reading
    ''' NkyHokenRow and CmmKomonsakiInfoRow, which filter on both values.
    ''' </summary>
    Private jimushoID As String = String.Empty
    Private naibuID As Integer = 0

    ''' <summary>
    ''' Options cast from info.Customize: the page mode, the contact-info flag, the single-page
    ''' flag, the decided-amount flag and the submission date parts.
    ''' </summary>
    Private custInfo As NkySanteiOutputCustomInfo
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 健康保険テーブル
    ''' </summary>
    Private ReadOnly Property NkyHokenRow() As DataRow()
        Get
            ' The filter uses the current jimushoID and naibuID, both quoted as text, e.g.
            ' JimushoID = 'X' AND NaibuID = '3'. Index 2 is the third table added to printData in
            ' OutputEdit.
            Dim str As String = "JimushoID = '" & jimushoID & _
                                "' AND NaibuID = '" & naibuID & _
                                "'"
            Return printData.Tables(2).Select(str)
        End Get
    End Property
    ''' <summary>
    ''' 提出先情報テーブル
    ''' </summary>
    Private ReadOnly Property CmmKomonsakiInfoRow() As DataRow()
        Get
            ' Same filter, run against the first copied table. OutputEdit uses only the first
            ' match, for the sheet-level contact block.
            Dim str As String = "JimushoID = '" & jimushoID & _
                                "' AND NaibuID = '" & naibuID & _
                                "'"
            Return printData.Tables(0).Select(str)
        End Get
    End Property
#End Region

#Region "出力処理"

    ''' <summary>
    ''' 出力処理
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        Dim Wareki As String
        Dim tmpMonth As String

        ' Set to True only after FormOpen and the printer adjustment have run, so the Finally
        ' block closes only a form that was opened.
        Dim formOpenFlg As Boolean = False

        '対象レコード
        Dim cnt As Integer = 0
        ' rCount is the number of sheets to print and is fully computed before the sheet loop
        ' starts.
        Dim rCount As Integer = 0

        ' mapPosition is the slot from 0 to 4 on the current sheet. pageCount counts the rows
        ' written since the last reset. UserFieldCount is the index of the next detail row across
        ' all sheets.
        Dim mapPosition As Integer = 0
        Dim pageCount As Integer = 0
        Dim UserFieldCount As Integer = 0

        Dim jigyoshoCount As Integer
        Dim sameCodeCount As Integer
        Dim linePosition As Integer
        Dim dtWareki As JapaneseEra

        ' du converts dates to era form throughout the method. The four tables are then copied in
        ' a fixed order, so that index 0 and index 2 match what CmmKomonsakiInfoRow and
        ' NkyHokenRow read. DataTable.Copy keeps the table name, so GetSeiriCode can find the
        ' copies by name.
        Dim du As DateUtil = New DateUtil
        '取得した行データ
        printData.Tables.Add(info.Data.Tables(0).Copy)
        printData.Tables.Add(info.Data.Tables(1).Copy)
        printData.Tables.Add(info.Data.Tables(2).Copy)
        printData.Tables.Add(info.Data.Tables(M_NkyJigyosho).Copy)
        cnt = info.Data.Tables(1).Rows.Count
        ' 色指示の取得処理
        printColorFlg = ReportCommonInfo.Instance.Color

        ' カスタムデータを取得
        custInfo = CType(info.Customize, NkySanteiOutputCustomInfo)

        ' Read from the first M_NkyHoken row, so that table must have at least one row. The value
        ' is one of the inputs that decide whether the contact address is printed.
        Dim txtKenpoKbn As String = NStr(info.Data.Tables(M_NkyHoken).Rows(0)("KenpoKbn"))
        ' With pageFlg 1, a new sheet starts whenever the code changes, so a sheet never mixes
        ' codes. Any other value fills sheets with five rows in order.
        Dim pageFlg As Integer = custInfo.JigyoshoPageFlgValue
        ' komonsakiInfoFlg 0 can suppress the address block in per-code mode. The flag's text
        ' value 1 also prints the representative name.
        Dim komonsakiInfoFlg As Integer = custInfo.komonsakiInfoFlgValue

        ' In per-code mode, the sheet count is the sum of ceil(rows / 5) over each code. Otherwise
        ' it is ceil(cnt / 5) over all rows.
        If (1 = pageFlg) Then

            ' Clone copies only the schema, so TeishutsuTable starts empty and then receives one
            ' row for each run of equal codes.
            Dim TeishutsuTable As DataTable = info.Data.Tables(T_NkyShahoSantei).Clone()

            'TeishutsuTable 1行目をインポート
            Dim dRow As DataRow = TeishutsuTable.NewRow()

            ' The first row always opens the list of codes, so the detail table must have at least
            ' one row in this mode.
            dRow = info.Data.Tables(T_NkyShahoSantei).Rows(0)
            TeishutsuTable.ImportRow(dRow)

            '2行目～最終行の前行までループ
            For i As Integer = 0 To cnt - 2 Step 1

                ' Each row is compared with the next, and the next row is imported only when its
                ' code differs. Rows with the same code must therefore be adjacent for each code
                ' to appear once: A, A, B, A gives A, B, A.
                Dim strCode1 As String = NStr(info.Data.Tables(T_NkyShahoSantei).Rows(i).Item("JigyoshoCode"))
                Dim strCode2 As String = NStr(info.Data.Tables(T_NkyShahoSantei).Rows(i + 1).Item("JigyoshoCode"))

                'もし1行目と2行目の「JigyoshoCode」が等しかった場合、何もしない
                If strCode1.Equals(strCode2) Then
                    Continue For
                End If

                'もし1行目と2行目の「JigyoshoCode」が異なる場合、TeishutsuTableにインポート
                Dim dworder As DataRow = TeishutsuTable.NewRow()

                dworder = info.Data.Tables(T_NkyShahoSantei).Rows(i + 1)
                TeishutsuTable.ImportRow(dworder)
            Next

            ' For codes A x6 and B x2: A gives 6 \ 5 = 1 plus 1 for the remainder, and B gives 0
            ' plus 1, so rCount is 3.
            jigyoshoCount = TeishutsuTable.Rows.Count
            For cnt2 As Integer = 1 To jigyoshoCount

                '行先の取得
                Dim addrcode As String = TeishutsuTable.Rows(cnt2 - 1)("JigyoshoCode").ToString
                '同行先件数を取得
                If Not String.Empty.Equals(addrcode) Then
                    ' Counts every detail row that carries this code. A row with an empty code
                    ' instead counts the rows whose code is null.
                    sameCodeCount = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode =" + addrcode).Length
                Else
                    sameCodeCount = info.Data.Tables(T_NkyShahoSantei).Select(" JigyoshoCode is null").Length
                End If
                ' Rounds up to whole sheets: 10 rows give 2 sheets and 11 rows give 3.
                If sameCodeCount Mod 5 = 0 Then
                    rCount = rCount + (sameCodeCount \ 5)
                Else
                    rCount = rCount + (sameCodeCount \ 5) + 1
                End If
            Next
        Else
            ' Without per-code mode, e.g. cnt = 12 gives 12 \ 5 = 2, plus 1 for the remainder, so
            ' 3 sheets.
            If cnt Mod 5 = 0 Then
                rCount = cnt \ 5
            Else
                rCount = cnt \ 5 + 1
            End If

        End If

        '出力パターン毎ループ
        For pattern As Integer = 0 To rCount - 1
            ' Each pass opens one sheet, fills up to five slots starting at UserFieldCount and
            ' closes the sheet. UserFieldCount carries over between passes.
            Try
                formOpenFlg = False
                Report.FormOpen(FORMNAME, True)

                With CType(EngineCOReports.crDraw, Global.CoReportsU.CrDrawClass).Printer
                    ' When the single-page option is off and the printer reports paper size value
                    ' 13, the size is set to 9 and the print scale to 115. The check runs again
                    ' for every sheet opened.
                    If (Not custInfo.MultiPageFlg) AndAlso (.PaperSize = 13) Then
                        .PaperSize = 9
                        .PrintScale = 115
                    End If
                End With

                formOpenFlg = True

                ' Fills at most five slots. The loop can end early when the rows run out or, in
                ' per-code mode, when the code changes.
                For i As Integer = 0 To 4 Step 1

                    ' Stops once every detail row has been printed, which also ends the last,
                    ' partly filled sheet.
                    If UserFieldCount = printData.Tables(1).Rows.Count Then
                        Exit For
                    End If
                    linePosition = i

                    ' The first slot of a sheet is never checked, so every sheet takes at least
                    ' one row.
                    If 1 = pageFlg Then
                        If 0 < linePosition Then
                            jigyoshoCode = NStr(printData.Tables(1).Rows(UserFieldCount).Item("JigyoshoCode"))
                            Dim jigyoshoCodeStr As String = NStr(printData.Tables(1).Rows(UserFieldCount - 1).Item("JigyoshoCode"))
                            ' A code that differs from the previous row's ends this sheet and
                            ' resets pageCount, so the next sheet starts at slot 0 with the new
                            ' code. The Finally block also resets mapPosition.
                            If Not jigyoshoCode.Equals(jigyoshoCodeStr) Then
                                pageCount = 0
                                Exit For
                            End If
                        End If
                    Else
                        ' In the other mode, this is the end-of-rows check against cnt.
                        If UserFieldCount >= cnt Then
                            Exit For
                        End If
                    End If

                    ' These must be set before the two lookups below, because the properties build
                    ' their filters from these fields.
                    jimushoID = NStr(printData.Tables(1).Rows(UserFieldCount).Item("JimushoID"))
                    naibuID = NInt(printData.Tables(1).Rows(UserFieldCount).Item("NaibuID"))

                    ' 共通テーブル検索
                    Dim kenpoRow As DataRow() = NkyHokenRow
                    Dim komonsakiRow As DataRow() = CmmKomonsakiInfoRow

                    ' Color and plain output write the same values to different fields. Color
                    ' slots end in 01 to 05 (mapPosition + 1), and plain slots end in 06 to 10
                    ' (mapPosition + 6, padded to two digits). For example, mapPosition 2 gives
                    ' -03 or -08.
                    If printColorFlg Then
                        Report.LayerSet(LEIYA_COLOR)

                        '健保記号が存在する場合
                        If kenpoRow.Length > 0 Then
                            ' The registration code is printed only when an insurance row matches
                            ' the current keys. In per-code mode it is looked up by the row's
                            ' code. Otherwise GetSeiriCode gets an empty code and uses only the
                            ' base row.
                            Dim strSeiriCode As StructSeiriCode
                            If 1 = pageFlg Then
                                strSeiriCode = GetSeiriCode(NStr(printData.Tables(T_NkyShahoSantei).Rows(UserFieldCount).Item("JigyoshoCode")))
                            Else
                                strSeiriCode = GetSeiriCode(String.Empty)
                            End If
                            Report.Text("KenpoSeiriCode", strSeiriCode.SeiriCode)
                        End If

                        Report.Text("KenpoCode-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("KenpoCode")))
                        ' The color form shortens the name through MidB2, from position 1 with
                        ' length 18. The plain branch prints the name whole.
                        Report.Text("ShainName-0" + NStr(mapPosition + 1), Global.Jalnorex.Ixvorio.Framework.Library.Strings.MidB2(NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShainName")), 1, 18).Value)

                        ' The birthday text is the era digit, HALF, the era year padded to two
                        ' digits, then the month and day cut from positions 5 and 8 of the date's
                        ' text form. For example, Showa with era year 9 gives 5-09 followed by the
                        ' month and day digits.
                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount)("Birthday") Then
                            dtWareki = du.ToJapaneseEra(CDate(printData.Tables(1).Rows(UserFieldCount)("Birthday")))

                            Select Case dtWareki.Era
                                Case MEIJI
                                    Wareki = "1"
                                Case TAISYOU
                                    Wareki = "3"
                                Case SHOUWA
                                    Wareki = "5"
                                Case HEISEI
                                    Wareki = "7"
                            End Select

                            tmpMonth = NStr(printData.Tables(1).Rows(UserFieldCount)("Birthday")).Substring(5, 2)
                            Dim tmpDay As String = NStr(printData.Tables(1).Rows(UserFieldCount)("Birthday")).Substring(8, 2)
                            Report.Text("Birthday-0" + NStr(mapPosition + 1), Wareki + HALF + NStr(dtWareki.Year).PadLeft(2, "0"c) + tmpMonth + tmpDay)
                        End If

                        Report.Text("ShahoShubetsu-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShahoShubetsu")))
                        ' A value of exactly 0 leaves the field blank. Otherwise the amount is
                        ' shown in thousands by integer division, so 285600 prints as 285 and
                        ' 1234567 as 1,234.
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKenpoHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKenpoHoushu-0" + NStr(mapPosition + 1), "")
                        Else
                            Report.Text("JyuzenKenpoHoushu-0" + NStr(mapPosition + 1), Format(NInt(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKenpoHoushu")) \ 1000, "#,##0"))
                        End If
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKounenHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKounenHoushu-0" + NStr(mapPosition + 1), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-0" + NStr(mapPosition + 1), Format(NInt(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKounenHoushu")) \ 1000, "#,##0"))
                        End If
                        ' The value 000000 means no entry and is skipped. Other yyyyMM text
                        ' becomes yyyy/MM/01 by inserting a slash after four characters, and the
                        ' era year and month of that date are printed.
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKaiteiTsuki")) <> "000000" Then

                            If Not IsDBNull(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKaiteiTsuki")) Then

                                Dim tmp As String = NStr(printData.Tables(1).Rows(UserFieldCount)("JyuzenKaiteiTsuki")).Insert(4, SLASH) + SLASH + "01"
                                Dim tmpDate As Date = CDate(tmp)
                                Report.Text("JyuzenKaiteiNen-0" + NStr(mapPosition + 1), du.ToJapaneseEra(tmpDate).Year)
                                Report.Text("JyuzenKaiteiTsuki-0" + NStr(mapPosition + 1), du.ToJapaneseEra(tmpDate).Month)
                            End If

                        End If

                        Report.Text("Riyu-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("biko")))
                        Report.Text("ShiharaiKisoTsuki1-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-0" + NStr(mapPosition + 1), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu3")))
                        ' Each amount passes through NDec and SetDataFormat, so a null value
                        ' prints as whatever NDec returns, with thousands grouped.
                        Report.Text("KinsenShiharai1-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai1"))))
                        Report.Text("KinsenShiharai2-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai3"))))
                        Report.Text("GenbutsuShiharai1-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai3"))))
                        Report.Text("ShiharaiGokei1-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei3"))))
                        Report.Text("HosyuGetsugakuGoukei-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShikyuGoukei"))))

                        ' TekiyoKaishiYm is stored as yyyyMM text. DateFormat turns it into the
                        ' first day of that month before the era conversion. The year and month
                        ' are padded with spaces to two characters.
                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm")))))

                            Report.Text("TekiyoKaishiYmYear-0" + NStr(mapPosition + 1), dtWareki.Year.ToString.PadLeft(2, " "c))
                        End If

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm")))))

                            Report.Text("TekiyoKaishiYmMonth-0" + NStr(mapPosition + 1), dtWareki.Month.ToString.PadLeft(2, " "c))
                        End If
                        Report.Text("ShikyuHeikin-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShikyuHeikin"))))

                        ' ShuseiHeikin, SokyuShiharai and ShokoukyuSa are printed only when their
                        ' integer value is non-zero, so zero leaves the field empty.
                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("ShuseiHeikin")) <> 0 Then
                            Report.Text("ShuseiHeikin-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShuseiHeikin"))))
                        End If

                        ' With the decided-amount option on, amounts are divided by 1000 as
                        ' decimals and then rounded by the format. So 285600 prints as 286, unlike
                        ' the integer division used for the previous amounts.
                        If custInfo.HyojyunHosyuFlg = True Then
                            Report.Text("KetteigoKenpoHoushu-0" + NStr(mapPosition + 1), Format(NDec(printData.Tables(1).Rows(UserFieldCount).Item("KetteiKenpoHoushu")) / 1000, "#,##0"))
                            Report.Text("KetteigoKounenHoushu-0" + NStr(mapPosition + 1), Format(NDec(printData.Tables(1).Rows(UserFieldCount).Item("KetteiKounenHoushu")) / 1000, "#,##0"))
                        End If

                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("SokyuShiharai")) <> 0 Then
                            Report.Text("SokyuShiharai-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("SokyuShiharai"))))
                        End If

                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuSa")) <> 0 Then
                            Report.Text("ShokoukyuSa-0" + NStr(mapPosition + 1), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuSa"))))
                        End If

                        ' ShokoukyuYm goes through the same yyyyMM-to-first-of-month conversion,
                        ' but its year and month are printed without padding.
                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm")))))

                            Report.Text("ShokoukyuYmYear-0" + NStr(mapPosition + 1), dtWareki.Year)
                        End If

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm")))))

                            Report.Text("ShokoukyuYmMonth-0" + NStr(mapPosition + 1), dtWareki.Month.ToString)
                        End If

                        ' The submission date and the contact fields belong to the sheet, not to a
                        ' slot. They are rewritten with the same values for every row placed on
                        ' the sheet.
                        Report.Text("TesyutsuYear", custInfo.TeishutsuBiYear)
                        Report.Text("TesyutsuMonth", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay", custInfo.TeishutsuBiDay)


                        If 0 < komonsakiRow.Length Then
                            Report.Text("KomonsakiName", NStr(komonsakiRow(0)("KomonsakiName")))

                            ' The address, phone and representative block is suppressed only when
                            ' KenpoKbn is 0, per-code mode is on, komonsakiInfoFlg is 0 and the
                            ' current row has a code. Any other combination prints the block. The
                            ' operands are joined with Or, so every one of them is evaluated,
                            ' including the table lookup.
                            If Not (txtKenpoKbn = "0") Or Not (pageFlg = 1) Or Not (komonsakiInfoFlg = 0) Or _
                                NStr(printData.Tables(T_NkyShahoSantei).Rows(UserFieldCount).Item("JigyoshoCode")) = String.Empty Then
                                Report.Text("ZipCodeZenhan", GetZipCode(NStr(komonsakiRow(0)("ZipCode")), True))
                                Report.Text("ZipCodeGohan", GetZipCode(NStr(komonsakiRow(0)("ZipCode")), False))
                                Report.Text("Address1", NStr(komonsakiRow(0)("Address1")))

                                Report.Text("Address2", NStr(komonsakiRow(0)("Address2")))

                                ' The representative name needs the flag's text to be exactly 1.
                                ' Other values that reach this block print the address without the
                                ' name.
                                If "1".Equals(NStr(custInfo.komonsakiInfoFlgValue)) Then
                                    Report.Text("DaihyoshaName", NStr(komonsakiRow(0)("DaihyoshaName")))
                                End If

                                ' All three phone fields come from Tel1, split at hyphens into its
                                ' first, second and third parts.
                                Report.Text("Tel1", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 1))

                                Report.Text("Tel2", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 2))

                                Report.Text("Tel3", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 3))
                            End If
                        End If


                    Else
                        'レイヤー(配置)を設定
                        Report.LayerSet(LEIYA)

                        'データ設定処理

                        '健保記号が存在する場合
                        If kenpoRow.Length > 0 Then
                            ' Same lookup as in the color branch, but the plain form writes to the
                            ' field KenpoSeiriCode1.
                            Dim strSeiriCode As StructSeiriCode
                            If 1 = pageFlg Then
                                strSeiriCode = GetSeiriCode(NStr(printData.Tables(T_NkyShahoSantei).Rows(UserFieldCount).Item("JigyoshoCode")))
                            Else
                                strSeiriCode = GetSeiriCode(String.Empty)
                            End If

                            Report.Text("KenpoSeiriCode1", strSeiriCode.SeiriCode)
                        End If

                        Report.Text("KenpoCode-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("KenpoCode")))
                        ' Unlike the color branch, the full name is printed without shortening.
                        Report.Text("ShainName-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShainName")))

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount)("Birthday") Then
                            dtWareki = du.ToJapaneseEra(CDate(printData.Tables(1).Rows(UserFieldCount)("Birthday")))

                            Select Case dtWareki.Era
                                Case MEIJI
                                    Wareki = "1"
                                Case TAISYOU
                                    Wareki = "3"
                                Case SHOUWA
                                    Wareki = "5"
                                Case HEISEI
                                    Wareki = "7"
                            End Select

                            tmpMonth = NStr(printData.Tables(1).Rows(UserFieldCount)("Birthday")).Substring(5, 2)
                            Dim tmpDay As String = NStr(printData.Tables(1).Rows(UserFieldCount)("Birthday")).Substring(8, 2)
                            Report.Text("Birthday-" + NStr(mapPosition + 6).PadLeft(2, "0"c), Wareki + HALF + NStr(dtWareki.Year).PadLeft(2, "0"c) + tmpMonth + tmpDay)
                        End If

                        Report.Text("ShahoShubetsu-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShahoShubetsu")))
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKenpoHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKenpoHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), "")
                        Else
                            Report.Text("JyuzenKenpoHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), Format(NInt(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKenpoHoushu")) \ 1000, "#,##0"))
                        End If
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKounenHoushu")) = STR_ZERO Then
                            Report.Text("JyuzenKounenHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), "")
                        Else
                            Report.Text("JyuzenKounenHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), Format(NInt(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKounenHoushu")) \ 1000, "#,##0"))
                        End If
                        If NStr(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKaiteiTsuki")) <> "000000" Then

                            If Not IsDBNull(printData.Tables(1).Rows(UserFieldCount).Item("JyuzenKaiteiTsuki")) Then

                                Dim tmp As String = NStr(printData.Tables(1).Rows(UserFieldCount)("JyuzenKaiteiTsuki")).Insert(4, SLASH) + SLASH + "01"
                                Dim tmpDate As Date = CDate(tmp)
                                Report.Text("JyuzenKaiteiNen-" + NStr(mapPosition + 6).PadLeft(2, "0"), du.ToJapaneseEra(tmpDate).Year)
                                Report.Text("JyuzenKaiteiTsuki-" + NStr(mapPosition + 6).PadLeft(2, "0"), du.ToJapaneseEra(tmpDate).Month)
                            End If
                        End If


                        Report.Text("Riyu-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("biko")))
                        Report.Text("ShiharaiKisoTsuki1-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki1")))
                        Report.Text("ShiharaiKisoNissu1-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu1")))
                        Report.Text("ShiharaiKisoTsuki2-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki2")))
                        Report.Text("ShiharaiKisoNissu2-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu2")))
                        Report.Text("ShiharaiKisoTsuki3-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoTsuki3")))
                        Report.Text("ShiharaiKisoNissu3-" + NStr(mapPosition + 6).PadLeft(2, "0"), NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiKisoNissu3")))
                        Report.Text("KinsenShiharai1-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai1"))))
                        Report.Text("KinsenShiharai2-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai2"))))
                        Report.Text("KinsenShiharai3-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("KinsenShiharai3"))))
                        Report.Text("GenbutsuShiharai1-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai1"))))
                        Report.Text("GenbutsuShiharai2-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai2"))))
                        Report.Text("GenbutsuShiharai3-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("GenbutsuShiharai3"))))

                        Report.Text("ShiharaiGokei1-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei1"))))
                        Report.Text("ShiharaiGokei2-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei2"))))
                        Report.Text("ShiharaiGokei3-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_2, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShiharaiGakuKei3"))))
                        Report.Text("HosyuGetsugakuGoukei-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShikyuGoukei"))))


                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm")))))

                            Report.Text("TekiyoKaishiYmYear-" + NStr(mapPosition + 6).PadLeft(2, "0"), dtWareki.Year.ToString.PadLeft(2, " "c))
                        End If

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("TekiyoKaishiYm")))))

                            Report.Text("TekiyoKaishiYmMonth-" + NStr(mapPosition + 6).PadLeft(2, "0"), dtWareki.Month.ToString.PadLeft(2, " "c))
                        End If

                        Report.Text("ShikyuHeikin-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShikyuHeikin"))))

                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("ShuseiHeikin")) <> 0 Then
                            Report.Text("ShuseiHeikin-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShuseiHeikin"))))
                        End If

                        If custInfo.HyojyunHosyuFlg = True Then
                            Report.Text("KetteigoKenpoHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), Format(NDec(printData.Tables(1).Rows(UserFieldCount).Item("KetteiKenpoHoushu")) / 1000, "#,##0"))
                            Report.Text("KetteigoKounenHoushu-" + NStr(mapPosition + 6).PadLeft(2, "0"), Format(NDec(printData.Tables(1).Rows(UserFieldCount).Item("KetteiKounenHoushu")) / 1000, "#,##0"))
                        End If

                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("SokyuShiharai")) <> 0 Then
                            Report.Text("SokyuShiharai-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("SokyuShiharai"))))
                        End If

                        If NInt(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuSa")) <> 0 Then
                            Report.Text("ShokoukyuSa-" + NStr(mapPosition + 6).PadLeft(2, "0"), SetDataFormat(FORMAT_1, NDec(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuSa"))))
                        End If

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm")))))

                            Report.Text("ShokoukyuYmYear-" + NStr(mapPosition + 6).PadLeft(2, "0"), dtWareki.Year)
                        End If

                        If DBNull.Value IsNot printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm") Then
                            dtWareki = du.ToJapaneseEra(CDate(DateFormat(NStr(printData.Tables(1).Rows(UserFieldCount).Item("ShokoukyuYm")))))
                            Report.Text("ShokoukyuYmMonth-" + NStr(mapPosition + 6).PadLeft(2, "0"), dtWareki.Month.ToString)
                        End If

                        ' The plain form's sheet-level fields carry a 1 suffix, and its address
                        ' and phone fields are Address3, Address4 and Tel4 to Tel6.
                        Report.Text("TesyutsuYear1", custInfo.TeishutsuBiYear)
                        Report.Text("TesyutsuMonth1", custInfo.TeishutsuBiMonth)
                        Report.Text("TesyutsuDay1", custInfo.TeishutsuBiDay)
                        If 0 < komonsakiRow.Length Then
                            Report.Text("KomonsakiName1", NStr(komonsakiRow(0)("KomonsakiName")))

                            If Not (txtKenpoKbn = "0") Or Not (pageFlg = 1) Or Not (komonsakiInfoFlg = 0) Or _
                                NStr(printData.Tables(T_NkyShahoSantei).Rows(UserFieldCount).Item("JigyoshoCode")) = String.Empty Then
                                Report.Text("ZipCodeZenhan1", GetZipCode(NStr(komonsakiRow(0)("ZipCode")), True))
                                Report.Text("ZipCodeGohan1", GetZipCode(NStr(komonsakiRow(0)("ZipCode")), False))
                                Report.Text("Address3", NStr(komonsakiRow(0)("Address1")))

                                Report.Text("Address4", NStr(komonsakiRow(0)("Address2")))

                                If "1".Equals(NStr(custInfo.komonsakiInfoFlgValue)) Then
                                    Report.Text("DaihyoshaName1", NStr(komonsakiRow(0)("DaihyoshaName")))

                                End If

                                Report.Text("Tel4", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 1))

                                Report.Text("Tel5", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 2))

                                Report.Text("Tel6", GetTelNo(NStr(komonsakiRow(0)("Tel1")), 3))

                            End If
                        End If

                    End If

                    ' After each row, the row index advances and the slot becomes pageCount Mod 5.
                    ' After the fifth row on a sheet, pageCount is 5 and the slot wraps to 0 for
                    ' the next sheet.
                    UserFieldCount += 1
                    pageCount += 1

                    mapPosition = pageCount Mod 5

                    'フォームピッチ処理へ
                Next
            Finally
                ' The form is closed even when writing a slot throws, and the slot is reset so the
                ' next sheet starts at 0.
                If formOpenFlg Then
                    mapPosition = 0
                    Report.FormClose()
                End If
            End Try
        Next

        ' Releases the DataSet that holds the copied tables once all sheets are done.
        printData.Dispose()
    End Sub

#End Region

    ''' <summary>
    ''' Formats an amount with the given pattern. For example, FORMAT_1 turns 1234567 into 1,234,567
    ''' and 0 into 0, and a negative value keeps its minus sign.
    ''' </summary>
    Private Function SetDataFormat(ByVal dataFormat As String, ByVal param As Decimal) As String
        Dim result As String = String.Empty

        If String.Empty.Equals(param) Then
            Return result
        End If

        result = Format(param, dataFormat)

        Return result
    End Function

    ''' <summary>
    ''' Returns the year or the month part of date text. A 10-character value first has its slashes
    ''' removed, then index 1 returns the first four characters and index 2 the next two. Empty
    ''' input, or any other index, gives an empty string: yyyy/MM/dd gives yyyy or MM.
    ''' </summary>
    Private Function GetYearMonth(ByVal param As String, ByVal index As Integer) As String
        Dim result As String = String.Empty

        If String.Empty.Equals(param) Then
            Return result
        End If

        If 10 = param.Length Then
            param = param.Replace(SLASH, String.Empty)
        End If

        Select Case index
            Case 1
                result = param.Substring(0, 4)
            Case 2
                result = param.Substring(4, 2)
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Turns yyyyMM text into yyyy/MM/01 so that CDate can parse it. The input needs at least six
    ''' characters, and anything after the sixth is ignored.
    ''' </summary>
    Private Function DateFormat(ByVal param As String) As String
        Dim result As String
        result = param.Substring(0, 4) + SLASH + param.Substring(4, 2) + SLASH + "01"

        Return result
    End Function

    ''' <summary>
    ''' With flag True, returns the part before the first hyphen; otherwise returns the part after
    ''' it. Text without a hyphen gives the whole value as the first half and an empty second half.
    ''' Empty input gives empty for both.
    ''' </summary>
    Private Function GetZipCode(ByVal param As String, ByVal flag As Boolean) As String
        Dim result As String = String.Empty
        Dim tempZipCode As String() = New String(2) {}

        If String.Empty.Equals(param) Then
            Return result
        End If
        tempZipCode = param.Split(New Char() {"-"c})
        If flag Then
            result = tempZipCode(0)
        Else
            If 1 < tempZipCode.Length Then
                result = tempZipCode(1)
            Else
                result = String.Empty
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Returns part 1, 2 or 3 of a hyphenated phone number, so aa-bbbb-cccc gives aa, bbbb and
    ''' cccc. A missing part, empty input or any other type number gives an empty string.
    ''' </summary>
    Private Function GetTelNo(ByVal param As String, ByVal type As Integer) As String
        Dim result As String = String.Empty
        Dim tempTelNo As String() = New String(0 To 3) {}
        If String.Empty.Equals(param) Then
            Return result
        End If

        tempTelNo = param.Split(New Char() {"-"c})

        Select Case type
            Case 1
                result = tempTelNo(0)
            Case 2
                If 2 <= tempTelNo.Length Then
                    result = tempTelNo(1)
                End If
            Case 3
                If 3 <= tempTelNo.Length Then
                    result = tempTelNo(2)
                End If
        End Select
        Return result
    End Function

    ''' <summary>
    ''' SeiriCode holds the joined text printed on the form, and SeiriCode1 and SeiriCode2 keep its
    ''' two parts.
    ''' </summary>
    Private Structure StructSeiriCode
        Dim SeiriCode1 As String
        Dim SeiriCode2 As String
        Dim SeiriCode As String
    End Structure

    ''' <summary>
    ''' Finds the office row for the given code and builds the registration code from insurance
    ''' rows. Kenpo codes are used when the base row's Kenpo enrollment flag is set. Otherwise
    ''' Kounen codes are used when that flag is set.
    ''' </summary>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        Dim structSC As StructSeiriCode
        ' Stays 0 for an empty code or for a code with no office row, and then only the base row
        ' is used.
        Dim jigyoshoID As String = "0"  '事業所ID
        If Not JigyoshoCode.Equals(String.Empty) Then
            Dim JigyoshoRow() As DataRow = printData.Tables(M_NkyJigyosho).Select(" JigyoshoCode = " + JigyoshoCode)
            If JigyoshoRow.Length > 0 Then
                jigyoshoID = NStr(JigyoshoRow(0)("JigyoshoID"))
            End If
        End If
        ' The base row (JigyoshoID 0) supplies both enrollment flags and both pairs of codes, even
        ' when an office row is found.
        Dim HokenRow As DataRow() = printData.Tables(M_NkyHoken).Select(" JigyoshoID = 0 ")
        If HokenRow.Length > 0 Then
            Dim kenpoKanyu As Boolean = NBool(HokenRow(0)("KenpoKanyuKbn"))
            Dim kenpoSeiriCode1 As String = NStr(HokenRow(0)("KenpoSeiriCode1"))
            Dim kenpoSeiriCode2 As String = NStr(HokenRow(0)("KenpoSeiriCode2"))
            Dim kounenKanyu As Boolean = NBool(HokenRow(0)("KounenKanyuKbn"))
            Dim kounenSeiriCode1 As String = NStr(HokenRow(0)("KounenSeiriCode1"))
            Dim kounenSeiriCode2 As String = NStr(HokenRow(0)("KounenSeiriCode2"))
            ' An office with its own insurance row replaces only the Kenpo code pair. The Kounen
            ' codes and the flags still come from the base row.
            If Not jigyoshoID.Equals("0") Then
                Dim HokenRow2() As DataRow = printData.Tables(M_NkyHoken).Select(" JigyoshoID = " + jigyoshoID)
                If HokenRow2.Length > 0 Then
                    kenpoSeiriCode1 = NStr(HokenRow2(0)("KenpoSeiriCode1"))
                    kenpoSeiriCode2 = NStr(HokenRow2(0)("KenpoSeiriCode2"))
                End If
            End If
            ' The parts are joined with HAIFUN only when both are non-empty, so AB and CD give
            ' AB－CD, while AB with an empty part gives AB. When both parts are empty, all three
            ' fields are set to empty.
            If kenpoKanyu = True Then
                If Not kenpoSeiriCode1.Equals(String.Empty) OrElse Not kenpoSeiriCode2.Equals(String.Empty) Then
                    Dim saate As String = String.Empty
                    If kenpoSeiriCode1.Equals(String.Empty) OrElse kenpoSeiriCode2.Equals(String.Empty) Then
                        saate = String.Empty
                    Else
                        saate = HAIFUN
                    End If
                    structSC.SeiriCode = kenpoSeiriCode1 + saate + kenpoSeiriCode2
                    structSC.SeiriCode1 = kenpoSeiriCode1
                    structSC.SeiriCode2 = kenpoSeiriCode2
                Else
                    structSC.SeiriCode = String.Empty
                    structSC.SeiriCode1 = String.Empty
                    structSC.SeiriCode2 = String.Empty
                End If
            ElseIf kounenKanyu = True Then
                If Not kounenSeiriCode1.Equals(String.Empty) OrElse Not kounenSeiriCode2.Equals(String.Empty) Then
                    Dim saate As String = String.Empty
                    If kounenSeiriCode1.Equals(String.Empty) OrElse kounenSeiriCode2.Equals(String.Empty) Then
                        saate = String.Empty
                    Else
                        saate = HAIFUN
                    End If
                    structSC.SeiriCode = kounenSeiriCode1 + saate + kounenSeiriCode2
                    structSC.SeiriCode1 = kounenSeiriCode1
                    structSC.SeiriCode2 = kounenSeiriCode2
                Else
                    structSC.SeiriCode = String.Empty
                    structSC.SeiriCode1 = String.Empty
                    structSC.SeiriCode2 = String.Empty
                End If
            End If
        End If
        ' If no base row exists, or neither enrollment flag is set, the fields are returned unset
        ' as Nothing.
        Return structSC
    End Function

End Class

' Fills a bonus-payment notification form on a report engine, ten employees per page. OutputEdit
' takes the payment-date, client, employee, office and insurance tables out of the OutputInfoItem
' and filters the employee rows. It then opens one form per page and calls setPrintData for each
' row. setPrintData writes the employee's fields into numbered row controls and rewrites the
' shared header fields on every call: office reference code from GetSeiriCode, payment date,
' submission date, and client address and phone. Monochrome output uses controls 01–10 and the
' first PrintTypeString column, colour uses 11–20 and the second column; the second class prints
' through NkyShoyoTodokeEditControl with IsKumiaiKenpo switched on.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("12.1.2")> _
Public Class NkyShoyoTodokeKojinMyNumberEdit
    Inherits EditBase
    ''' <summary>
    ''' Form name opened once for each page in OutputEdit.
    ''' </summary>
    Private Const FORMNAME As String = "NkyShoyoTodokeKojinMyNumber"
    ''' <summary>
    ''' Comma-separated layer names passed to Report.LayerSet when colour output is off; LEIYA_COLOR
    ''' is passed when it is on.
    ''' </summary>
    Private Const LEIYA_BLACK As String = "DATA,LABEL,WAKU,MONO"  '黒？
    Private Const LEIYA_COLOR As String = "DATA(COLOR),LABEL,WAKU,COLOR" '白簿？

    Private Const SYOWA As String = "昭和"
    Private Const HESEI As String = "平成"
    Private Const STR_ZERO As String = "0"
    Private Const INT_ZERO As Integer = 0
    Private Const INT_ONE As Integer = 1
    Private Const STR_NEN As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_HI As String = "日"
    Private Const INT_MAX As Integer = 9999999
    Private Const INT_SEN As Integer = 1000
    Private Const STR_9999 As String = "9999"
    Private Const STR_0000 As String = "0000"
    Private Const STR_SPACE As String = " "
    Private Const STR_ONE As String = "1"
    Private Const STR_TWO As String = "2"
    Private Const STR_THREE As String = "3"
    Private Const STR_FOUR As String = "4"
    Private Const STR_FIVE As String = "5"
    Private Const STR_SIX As String = "6"
    Private Const STR_SEVEN As String = "7"
    Private Const STR_HAIFUN As String = "－"
    ''' <summary>
    ''' Each member's ordinal is the row index into PrintTypeString, so members and array rows must
    ''' stay in the same order. For example JigyoshoSeiriCode has ordinal 9 and maps to the row
    ''' {"JigyoshoSeiriCode1","JigyoshoSeiriCode3"}, and the last member, TesyutsuHiG at 28, matches
    ''' the array's upper bound.
    ''' </summary>
    Private Enum PrintType
        ShikyubiYear1                   ' 支払日（年の四桁目）
        ShikyubiYear2                   ' 支払日（年の四桁目）
        ShikyubiMonth1                  ' 支払日（月の十の位）
        ShikyubiMonth2                  ' 支払日（月の一の位）
        ShikyubiDay1                    ' 支払日（日の十の位）
        ShikyubiDay2                    ' 支払日（日の一の位）
        ShikyubiY                       ' 支払日（和暦２桁）
        ShikyubiM                       ' 支払日（月のみ２桁）
        JigyoshoCode                    ' 事業所記号（一の位始まり）
        ' 事業所整理番号…整理記号（一の位始まり）：計8桁
        JigyoshoSeiriCode       ' 事業所整理番号（整理記号の西暦年２桁）
        TesyutsuHiY             ' 提出日（西暦の年４桁）
        TesyutsuHiM             ' 提出日（月の二桁）
        TesyutsuHiD             ' 提出日（日の二桁）
        ZipCodeZenhan           ' 郵便番号（前半）
        ZipCodeKohan            ' 郵便番号（後半）
        Address1                ' 住所(医療機関等)(PDFは３行目)
        Address2                ' 住所(PDFは４行目)
        KomonsakiName           ' 顧問先名称
        DaihyoshaName           ' 代表者氏名
        DaihyoshaTelShi         ' 代表者電話番号（市外局番）
        DaihyoshaTelKyoku       ' 代表者電話番号（局番）
        DaihyoshaTelBan         ' 代表者電話番号（番号）
        ' 事業所記号のおまけ 
        ShikyubiGengo           ' 支払日和暦文字
        JigyoshoSeiriCode2      ' 事業所整理番号（連番）
        ShikyuYear              ' 支給日の年
        ShikyuMonth             ' 支給日の月
        ShikyuDay               ' 支給日の日
        ShikyuEra
        TesyutsuHiG             ' 提出日の元号
    End Enum

    ''' <summary>
    ''' Result of GetSeiriCode; setPrintData prints only SeiriCode1 and SeiriCode2, each into its
    ''' own control.
    ''' </summary>
    Private Structure StructSeiriCode
        Public KenpoJimushoCode As String
        Public SeiriCode1 As String
        Public SeiriCode2 As String
        Public SeiriCode As String
    End Structure

    Private printData As New System.Data.DataSet
    Private printNkyKyuyoShikyubiData As New System.Data.DataTable
    Private printCmmKomonsakiInfo As New System.Data.DataTable
    Private printShainInfo As New System.Data.DataTable
    ''' <summary>
    ''' Employee rows left after the office filter in OutputEdit; setPrintData indexes them by a
    ''' running row counter that continues across pages.
    ''' </summary>
    Private printShainInfoRow() As System.Data.DataRow
    Private printHokenInfo As New System.Data.DataTable
    Private printJigyosyoInfo As New System.Data.DataTable
    ''' <summary>
    ''' Copied from ReportCommonInfo at the start of OutputEdit. True selects the colour layers, the
    ''' second PrintTypeString column and row controls numbered from 11.
    ''' </summary>
    Private printColorFlg As Boolean = False
    ''' <summary>
    ''' Header payment date kept as the raw string from customInfo; setPrintData parses it with
    ''' DateValue and also compares it as text with each employee's own date.
    ''' </summary>
    Private shikyuBi As String = String.Empty
    Private customInfo As New NkyShoyoTodokeCustomInfo            ' ＤＢからパラメータをセットする
    ''' <summary>
    ''' Set only after FormOpen returns, so each page's Finally block calls FormClose only for a
    ''' form that was actually opened.
    ''' </summary>
    Private Openflg As Boolean = False
    '表示用出力項目文字一覧 PDFの 項目名のこと
    Private PrintTypeString As String(,) = New String(28, 1) { _
                                    {"Shikyubi-01", "Shikyubi-07"}, _
                                    {"Shikyubi-02", "Shikyubi-08"}, _
                                    {"Shikyubi-03", "Shikyubi-09"}, _
                                    {"Shikyubi-04", "Shikyubi-10"}, _
                                    {"Shikyubi-05", "Shikyubi-11"}, _
                                    {"Shikyubi-06", "Shikyubi-12"}, _
                                    {"ShikyubiY", "ShikyubiY1"}, _
                                    {"ShikyubiM", "ShikyubiM1"}, _
                                    {"JigyoshoCode", "JigyoshoCode1"}, _
                                    {"JigyoshoSeiriCode1", "JigyoshoSeiriCode3"}, _
                                    {"TesyutsuHiY", "TesyutsuHiY1"}, _
                                    {"TesyutsuHiM", "TesyutsuHiM1"}, _
                                    {"TesyutsuHiD", "TesyutsuHiD1"}, _
                                    {"ZipCodeZenhan", "ZipCodeZenhan1"}, _
                                    {"ZipCodeKohan", "ZipCodeKohan1"}, _
                                    {"Address1", "Address3"}, _
                                    {"Address2", "Address4"}, _
                                    {"KomonsakiName", "KomonsakiName1"}, _
                                    {"DaihyoshaName", "DaihyoshaName1"}, _
                                    {"DaihyoshaTelShi", "DaihyoshaTelShi1"}, _
                                    {"DaihyoshaTelKyoku", "DaihyoshaTelKyoku1"}, _
                                    {"DaihyoshaTelBan", "DaihyoshaTelBan1"}, _
                                    {"ShikyubiGengo", "ShikyubiGengo1"}, _
                                    {"JigyoshoSeiriCode2", "JigyoshoSeiriCode4"}, _
                                    {"ShikyuYear", "ShikyuYear1"}, _
                                    {"ShikyuMonth", "ShikyuMonth1"}, _
                                    {"ShikyuDay", "ShikyuDay1"}, _
                                    {"ShikyuEra", "ShikyuEra1"}, _
                                    {"TesyutsuHiG", "TesyutsuHiG1"}}

    ''' <summary>
    '''   印刷行数：健康保険組合（印刷項目で謝番処理）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsKumiaiKenpo() As Boolean = False

    ''' --------------------------------------------------------------
    ''' <summary>
    '''     印刷処理を行います。
    ''' </summary>
    ''' <param name="Report">NkyEngineBaseオブジェクト</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------------
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        ' The outer Finally disposes the five tables whether the pages print, an exception
        ' escapes, or the sub leaves early with no employees.
        Try

            ' 印刷色区分
            printColorFlg = ReportCommonInfo.Instance.Color

            ' ＤＢからパラメータをセットする
            customInfo = CType(info.Customize, NkyShoyoTodokeCustomInfo)
            printNkyKyuyoShikyubiData = info.Data.Tables("M_NkyShoyoShikyubi")
            printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo")
            printShainInfo = info.Data.Tables("ShainInfoTbl")
            ' With per-office output ("はい") only employees of the chosen office are kept;
            ' otherwise every row is taken. An empty office code selects rows whose JigyoshoCode
            ' is null, while a Nothing code fails the Equals test and becomes the filter
            ' JigyoshoCode = ''.
            If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
                If String.Empty.Equals(customInfo.JigyosyoCode) Then
                    printShainInfoRow = printShainInfo.Select("JigyoshoCode Is Null ")
                Else
                    ' Single quotes are doubled so the code stays one literal inside the
                    ' DataTable.Select expression.
                    printShainInfoRow = printShainInfo.Select("JigyoshoCode = '" & If(customInfo.JigyosyoCode, String.Empty).Replace("'", "''") & "' ")
                End If
            Else
                printShainInfoRow = printShainInfo.Select()
            End If
            shikyuBi = customInfo.ShikyuBi
            printJigyosyoInfo = info.Data.Tables("M_NkyJigyosho")
            printHokenInfo = info.Data.Tables("M_NkyHoken")
            Dim shainCount As Integer = printShainInfoRow.Length
            If 0 = shainCount Then Exit Sub '社員数０なら抜ける
            Dim pageCount As Integer
            Dim rowCount As Integer = 0

            ' Ceiling of shainCount / 10, ten employees per form: 23 employees give 2 full pages
            ' plus 1, so 3 pages.
            If 0 = (shainCount Mod 10) Then
                pageCount = shainCount \ 10
            Else
                pageCount = (shainCount \ 10) + 1
            End If
            For jj As Integer = 0 To pageCount - 1
                Try
                    ' Reset before each open so a FormOpen that throws on this page does not lead
                    ' to a FormClose call.
                    Openflg = False
                    Report.FormOpen(FORMNAME, True)
                    Openflg = True
                    If Not printColorFlg Then
                        Report.LayerSet(LEIYA_BLACK)
                    Else
                        Report.LayerSet(LEIYA_COLOR)
                    End If
                    ' PDF にしたら一番下の行を読み取ってしまうので新規で追加した項目を非表示にする
                    SetReprotControlsVisible(Report, printColorFlg)
                    ' 項目座標の設定
                    PositionSetting(Report, info)

                    ' Holds the last row index for this page, not a count, because the inner loop
                    ' runs 0 To pageEMPcount.
                    Dim pageEMPcount As Integer

                    If jj <> pageCount - 1 Then
                        pageEMPcount = 9
                    Else
                        ' For 23 employees on the third page (jj = 2) this is 23 - 20 - 1 = 2, so
                        ' rows 0, 1 and 2 are printed.
                        pageEMPcount = shainCount - (10 * jj) - 1
                    End If
                    '印刷コードは0スタート
                    For i As Integer = 0 To pageEMPcount
                        ' rowCount is the position in printShainInfoRow and keeps growing across
                        ' pages, while i restarts at 0 and picks the control number on the page.
                        setPrintData(Report, i, rowCount)
                        rowCount = rowCount + 1
                    Next
                Finally
                    If Openflg Then
                        Report.FormClose()
                    End If
                End Try
            Next

        Finally
            printNkyKyuyoShikyubiData.Dispose()
            printCmmKomonsakiInfo.Dispose()
            printShainInfo.Dispose()
            printHokenInfo.Dispose()
            printJigyosyoInfo.Dispose()
        End Try

    End Sub
    ''' --------------------------------------------------------------
    ''' <summary>
    '''     １行分の印刷処理です。
    ''' </summary>
    ''' <param name="Report">NkyEngineBaseオブジェクト</param>
    ''' <param name="iRow">現在の行</param>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------------
    Private Sub setPrintData(ByVal Report As EngineBase, ByVal iRow As Integer, ByVal rowCount As Integer)
        ' Colour output uses column 1 of PrintTypeString and row controls 11–20, monochrome uses
        ' column 0 and 01–10. For example colour with iRow 3 writes to "KenpoCode-14".
        Dim iColorIndex As Integer
        Dim Line_Num As Integer

        If printColorFlg Then
            iColorIndex = 1
            Line_Num = 11
        Else
            iColorIndex = 0
            Line_Num = 1
        End If

        Dim dateConverter As New DateUtil()
        Dim jpDate As New JapaneseEra()
        Dim codeListbJigyoshoFlg As Boolean = False

        If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
            codeListbJigyoshoFlg = True
        End If
        Dim SeiriCode As StructSeiriCode
        ' The reference code comes from the chosen office only in per-office mode with a non-empty
        ' code; otherwise GetSeiriCode falls back to the head office (JigyoshoID 0). It is
        ' recomputed on every row.
        If codeListbJigyoshoFlg AndAlso Not String.Empty.Equals(customInfo.JigyosyoCode) Then
            SeiriCode = GetSeiriCode(customInfo.JigyosyoCode.TrimEnd)
        Else
            SeiriCode = GetSeiriCode(String.Empty)
        End If

        '事業所整理番号
        Report.Text(PrintTypeString(CInt(PrintType.JigyoshoSeiriCode), iColorIndex), SeiriCode.SeiriCode1)
        Report.Text(PrintTypeString(CInt(PrintType.JigyoshoSeiriCode2), iColorIndex), SeiriCode.SeiriCode2)

        '支払日
        Dim rgshikyubiymd As Date = DateValue(shikyuBi)
        ' The header payment date goes into the shared fields on every row, so each call rewrites
        ' the same values.
        jpDate = dateConverter.ToJapaneseEra(rgshikyubiymd)
        Report.Text(PrintTypeString(CInt(PrintType.ShikyuEra), iColorIndex), EditShiharaiGengo(rgshikyubiymd))
        ' 支払日の年（和暦）
        Report.Text(PrintTypeString(CInt(PrintType.ShikyuYear), iColorIndex), Strings.RSetFormat(jpDate.Year, "00", 2))
        ' 支払日の月
        Report.Text(PrintTypeString(CInt(PrintType.ShikyuMonth), iColorIndex), Strings.RSetFormat(jpDate.Month, "00", 2))
        ' 支払日の日
        Report.Text(PrintTypeString(CInt(PrintType.ShikyuDay), iColorIndex), Strings.RSetFormat(jpDate.Day, "00", 2))

        Dim JshainCount As Integer

        ' 支給金額、支払基礎時間、支払基礎日数
        JshainCount = 0
        Dim Genbutsu As Decimal
        Dim HoushuShukeTaisho As Decimal
        Dim HoushuShukeiTaisho As Decimal
        Dim Birthday As String
        Dim TeishutsuBiYear As String

        ' printShainInfoRow is not empty here because OutputEdit exits when there are no
        ' employees.
        JshainCount = printShainInfoRow.Length

        If JshainCount > 0 Then

            ' 印刷コードは0スタート
            Report.Text("KenpoCode-" & (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), printShainInfoRow(rowCount)("KenpoCode"))
            Birthday = String.Empty
            ' A null birthday, or an empty formatted result, leaves the Birthday control
            ' unwritten.
            If Not printShainInfoRow(rowCount)("Birthday") Is DBNull.Value Then
                Birthday = NkyReportCommon.GetBirthDayString(CType(printShainInfoRow(rowCount)("Birthday"), Date))
            End If
            If Not String.Empty.Equals(Birthday) Then
                Report.Text("Birthday-" & (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), Birthday)
            End If
            ' When an employee's own payment date differs from the header date as text after
            ' trimming, that row gets its own era, year, month and day controls; matching rows
            ' show only the header date. The local Date declared below shadows the shikyuBi field
            ' inside this block.
            If Not shikyuBi.Equals(NullReplace.NStr(printShainInfoRow(rowCount)("ShikyuBi")).TrimEnd) Then
                Dim shikyuBi As Date = DateValue(NullReplace.NStr(printShainInfoRow(rowCount)("ShikyuBi")).TrimEnd)
                jpDate = dateConverter.ToJapaneseEra(shikyuBi)
                ' 支払日の年（和暦）
                Report.Text(String.Format("KobetsuShikyuEra-{0:00}", iRow + Line_Num), EditShiharaiGengo(shikyuBi))
                Report.Text(String.Format("KobetsuShikyuYear-{0:00}", iRow + Line_Num), Strings.RSetFormat(jpDate.Year, "00", 2))
                ' 支払日の月
                Report.Text(String.Format("KobetsuShikyuMonth-{0:00}", iRow + Line_Num), Strings.RSetFormat(jpDate.Month, "00", 2))
                ' 支払日の日
                Report.Text(String.Format("KobetsuShikyuDay-{0:00}", iRow + Line_Num), Strings.RSetFormat(jpDate.Day, "00", 2))
            End If
            ' The cash part is the total minus the in-kind part. For example a total of 500,000
            ' with 20,000 in kind prints "480,000" in HoushuShukeiTaisho and "20,000" in Genbutsu.
            HoushuShukeTaisho = NullReplace.NDec(printShainInfoRow(rowCount)("HoushuShukeiTaisho"))
            Genbutsu = NullReplace.NDec(printShainInfoRow(rowCount)("GenbutsuShukeiTaisho"))
            HoushuShukeiTaisho = HoushuShukeTaisho - Genbutsu

            ' A zero amount is written as the integer 0 rather than passed through editMoney.
            If 0 = HoushuShukeiTaisho.CompareTo(0D) Then
                Report.Text("HoushuShukeiTaisho-" + (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), 0)
            Else
                Report.Text("HoushuShukeiTaisho-" + (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), editMoney(NullReplace.NStr(HoushuShukeiTaisho)))
            End If
            If 0 = Genbutsu.CompareTo(0D) Then
                Report.Text("Genbutsu-" + (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), 0)
            Else
                Report.Text("Genbutsu-" + (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), editMoney(NullReplace.NStr(Genbutsu)))
            End If
            ' The total is shown in thousands: 1,234,567 / 1000 gives 1234.567 before
            ' Math.RoundDown with zero decimals and "##,##0" formatting in a width of 6. A zero
            ' total is not written at all.
            If 0 <> HoushuShukeTaisho.CompareTo(0D) Then
                Report.Text(String.Format("TotalShikyu-{0:00}", iRow + Line_Num), Strings.RSetFormat(Math.RoundDown(HoushuShukeTaisho / INT_SEN, 0), "##,##0", 6))
            End If
            Report.Text("ShainName-" + (iRow + Line_Num).ToString.PadLeft(2, CType("0", Char)), NullReplace.NStr(printShainInfoRow(rowCount)("ShainName")))
        End If
        ' Read outside the count check; it is the key into customInfo.MyNumberList.
        Dim shainMyNumberID As Integer = NullReplace.NInt(printShainInfoRow(rowCount)("ShainMyNumberID"))
        ' マイナンバーが表示できる年齢の条件
        ' マイナンバー記入区分 (0=する、1=しない)
        If IsKumiaiKenpo = False Then
            If NullReplace.NBool(printShainInfoRow(rowCount)("ShoyoAge70")) Then
                If customInfo.MyNumberKbn = 0 Then
                    Report.Text(String.Format("MyNumber-{0:00}", iRow + Line_Num), NullReplace.NStr(printShainInfoRow(rowCount)("KounenCode1")) + NullReplace.NStr(printShainInfoRow(rowCount)("KounenCode2")))
                Else
                    If customInfo.MyNumberList.ContainsKey(shainMyNumberID) AndAlso Not String.Empty.Equals(customInfo.MyNumberList(shainMyNumberID)) Then
                        Report.Text(String.Format("MyNumber-{0:00}", iRow + Line_Num), customInfo.MyNumberList(shainMyNumberID))
                    Else
                        Report.Text(String.Format("MyNumber-{0:00}", iRow + Line_Num), NullReplace.NStr(printShainInfoRow(rowCount)("KounenCode1")) + NullReplace.NStr(printShainInfoRow(rowCount)("KounenCode2")))
                    End If
                End If
            End If
        End If
        ' SetReprotControlsVisible hid these three controls on every row when the page opened, so
        ' only filled rows can show them.
        Report.Visible(String.Format("ShoyoAge70-{0:00}", iRow + Line_Num), NullReplace.NBool(printShainInfoRow(rowCount)("ShoyoAge70")))
        Report.Visible(String.Format("ShoyoMoreThanTwo-{0:00}", iRow + Line_Num), NullReplace.NBool(printShainInfoRow(rowCount)("ShoyoMoreThanTwo")))
        Report.Visible(String.Format("ShoyoShoyoGassan-{0:00}", iRow + Line_Num), NullReplace.NBool(printShainInfoRow(rowCount)("ShoyoShoyoGassan")))
        ' Only the day of ShoyoFirstDate is printed, formatted "##" in a width of 2.
        If NullReplace.NBool(printShainInfoRow(rowCount)("ShoyoShoyoGassan")) AndAlso Not printShainInfoRow(rowCount)("ShoyoFirstDate") Is DBNull.Value Then
            Report.Text(String.Format("ShoyoFirstDate-{0:00}", iRow + Line_Num), _
                        Strings.RSetFormat(CDate(printShainInfoRow(rowCount)("ShoyoFirstDate")).Day, "##", 2))
        End If

        ' 提出日の元号
        Report.Text(PrintTypeString(CInt(PrintType.TesyutsuHiG), iColorIndex), customInfo.TeishutsuBiEra)
        TeishutsuBiYear = String.Empty
        ' Year "1" is written as 元, the customary form for the first year of an era; other values
        ' pass through unchanged.
        If customInfo.TeishutsuBiYear = "1" Then
            TeishutsuBiYear = "元"
        Else
            TeishutsuBiYear = customInfo.TeishutsuBiYear
        End If
        Report.Text(PrintTypeString(CInt(PrintType.TesyutsuHiY), iColorIndex), TeishutsuBiYear)
        ' 提出日の月
        Report.Text(PrintTypeString(CInt(PrintType.TesyutsuHiM), iColorIndex), customInfo.TeishutsuBiMonth)
        ' 提出日の日
        Report.Text(PrintTypeString(CInt(PrintType.TesyutsuHiD), iColorIndex), customInfo.TeishutsuBiDay)

        Dim daihyoshaTelArray As String()

        ' Client zip, address, representative and phone are printed unless all four hold: KenpoKbn
        ' of the first insurance row is "0", per-office output is on, komonsakiInfoFlgValue is 0
        ' and an office code is given. This test and the blocks below read Rows(0), so
        ' printHokenInfo and printCmmKomonsakiInfo need at least one row.
        If Not NullReplace.NStr(printHokenInfo.Rows(0)("KenpoKbn")) = "0" _
                Or (Not codeListbJigyoshoFlg) Or (Not customInfo.komonsakiInfoFlgValue = 0) _
                Or customInfo.JigyosyoCode = "" Then
            '提出日の判例 もしくは 担当者印 の場合、
            '  コード順の時は全ての事業所に判例を表示する
            '  事業所ごとに印刷するときのみ、事業所管轄が共同、組合の場合は表示しない

            Dim zipCode() As String = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("ZipCode")).TrimEnd.Split(CChar("-"))

            ' String.Split always returns at least one element, so zipCode(0) exists even when the
            ' stored zip code is empty or has no hyphen.
            If Not String.Empty.Equals(zipCode(0)) Then
                Report.Text(PrintTypeString(CInt(PrintType.ZipCodeZenhan), iColorIndex), zipCode(0))
                ' When the first part is present, the second part is printed as well if the
                ' stored zip code contains a hyphen.
                If zipCode.Length > 1 Then Report.Text(PrintTypeString(CInt(PrintType.ZipCodeKohan), iColorIndex), zipCode(1))
            End If
            If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address1")).TrimEnd) Then
                Report.Text(PrintTypeString(CInt(PrintType.Address1), iColorIndex), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address1")).TrimEnd)
            End If
            If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address2")).TrimEnd) Then
                Report.Text(PrintTypeString(CInt(PrintType.Address2), iColorIndex), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address2")).TrimEnd)
            End If
            ' The representative's name appears only when the flag's text is exactly "1". Other
            ' non-zero values still print address and phone, but not the name.
            If "1".Equals(NullReplace.NStr(customInfo.komonsakiInfoFlgValue)) Then
                If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaName")).TrimEnd) Then
                    Report.Text(PrintTypeString(CInt(PrintType.DaihyoshaName), iColorIndex), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaName")).TrimEnd)
                End If
            End If

            ' The number is split on hyphens into area, exchange and line parts, e.g.
            ' "aa-bbbb-cccc". Once the first part is non-empty, parts 1 and 2 are printed when
            ' they are present.
            daihyoshaTelArray = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Tel1")).TrimEnd.Split(CChar("-"))

            ' Split always returns at least one element, so index 0 exists even for an empty
            ' number.
            If Not String.Empty.Equals(daihyoshaTelArray(0)) Then
                Report.Text(PrintTypeString(CInt(PrintType.DaihyoshaTelShi), iColorIndex), daihyoshaTelArray(0))
                If daihyoshaTelArray.Length > 1 Then Report.Text(PrintTypeString(CInt(PrintType.DaihyoshaTelKyoku), iColorIndex), daihyoshaTelArray(1))
                If daihyoshaTelArray.Length > 2 Then Report.Text(PrintTypeString(CInt(PrintType.DaihyoshaTelBan), iColorIndex), daihyoshaTelArray(2))
            End If
        End If

        ' The client name is outside the condition above, so it is printed whenever it is
        ' non-empty.
        If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("KomonsakiName")).TrimEnd) Then
            Report.Text(PrintTypeString(CInt(PrintType.KomonsakiName), iColorIndex), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("KomonsakiName")).TrimEnd)
        End If
    End Sub
    ''' <summary>
    ''' Hides the three flag controls for eleven row numbers (01–11 monochrome, 11–21 colour) on
    ''' each newly opened page, before setPrintData makes them visible for filled rows. Rows left
    ''' empty on the last page therefore stay hidden. The colour choice comes from printColorFlg.
    ''' </summary>
    Private Sub SetReprotControlsVisible(ByVal report As EngineBase, ByVal flag As Boolean)
        Dim Line_Num As Integer

        If printColorFlg Then
            Line_Num = 11
        Else
            Line_Num = 1
        End If
        For index As Integer = 0 To 10
            report.Visible(String.Format("ShoyoAge70-{0:00}", Line_Num + index), False)
            report.Visible(String.Format("ShoyoMoreThanTwo-{0:00}", Line_Num + index), False)
            report.Visible(String.Format("ShoyoShoyoGassan-{0:00}", Line_Num + index), False)
        Next
    End Sub
    ''' <summary>
    ''' Returns the era name followed by zero-padded year, month and day with 年, 月 and 日. For
    ''' example era year 5, April 1 gives the era plus "05年04月01日". Nothing or an empty string gives
    ''' Nothing.
    ''' </summary>
    Private Function EditDate(ByVal DateObject As Object) As String
        If DateObject Is Nothing Or CStr(DateObject) = "" Then
            Return Nothing
        End If
        Dim sb As New System.Text.StringBuilder()
        Dim dateConverter As New DateUtil()
        Dim jpDate As JapaneseEra = dateConverter.ToJapaneseEra(CDate(DateObject))
        Dim year As String = NullReplace.NStr(jpDate.Year).TrimEnd.PadLeft(2, CChar(STR_ZERO))
        Dim month As String = NullReplace.NStr(jpDate.Month).TrimEnd.PadLeft(2, CChar(STR_ZERO))
        Dim day As String = NullReplace.NStr(jpDate.Day).TrimEnd.PadLeft(2, CChar(STR_ZERO))
        Dim genngou As String = jpDate.Era
        sb.Append(genngou)
        sb.Append(year)
        sb.Append(STR_NEN)
        sb.Append(month)
        sb.Append(STR_GETU)
        sb.Append(day)
        sb.Append(STR_HI)
        Return sb.ToString
    End Function

    ''' <summary>
    ''' Formats a decimal string with digit grouping and at least one digit, so "1234567" becomes
    ''' "1,234,567" and "0" stays "0"; a Nothing input gives an empty string.
    ''' </summary>
    Private Function editMoney(ByVal money As String) As String
        If money Is Nothing Then
            Return String.Empty
        End If
        Return Format(NullReplace.NDec(money), "##,###,##0")
    End Function

    ''' <summary>
    ''' Starts from the head-office insurance row (JigyoshoID 0). When JigyoshoCode resolves to an
    ''' office ID, only the health-insurance office code and its two reference parts are replaced
    ''' from that office's row. Enrollment flags and pension codes always come from the head-office
    ''' row.
    ''' </summary>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        Dim JCRows() As System.Data.DataRow
        Dim JigyoshoID As String = STR_ZERO

        ' JigyoshoCodeがStringEmptyの時には本社が選択されているものとする
        '　事業所IDで管轄保険情報からデータを取り込む

        If Not JigyoshoCode.Equals(String.Empty) Then
            ' Quotes are doubled for the Select expression; an unknown code leaves JigyoshoID at
            ' "0", the head office.
            JCRows = printJigyosyoInfo.Select(" JigyoshoCode = '" & JigyoshoCode.Replace("'", "''") & "' ")

            If JCRows.Length > 0 Then
                JigyoshoID = NullReplace.NStr(JCRows(0)("JigyoshoID"))
            End If
        End If

        Dim Rows() As System.Data.DataRow

        ' 共同事業所などがある場合は、その場合のけんぽ名称を見る必要がある。
        Rows = printHokenInfo.Select(" JigyoshoID = 0 ")

        Dim KenpoJimushoCode As String
        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String
        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String

        Dim SeiriCode1 As String
        Dim SeiriCode2 As String

        Dim seiriCodeInfo As StructSeiriCode

        ' With no head-office row, or when neither enrollment flag is set, the returned structure
        ' keeps its default Nothing fields.
        If Rows.Length > 0 Then


            KenpoJimushoCode = NullReplace.NStr(Rows(0)("KenpoJimushoCode"))
            KenpoKanyuKbn = NullReplace.NBool(Rows(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NullReplace.NStr(Rows(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NullReplace.NStr(Rows(0)("KenpoSeiriCode2"))
            KounenKanyuKbn = NullReplace.NBool(Rows(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NullReplace.NStr(Rows(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NullReplace.NStr(Rows(0)("KounenSeiriCode2"))


            ' 事業所が選択されたら、その事業所の情報に切り替える。
            If Not JigyoshoID.Equals(STR_ZERO) Then

                ' JigyoshoID is inserted unquoted, so the column is compared as a number.
                Rows = printHokenInfo.Select(" JigyoshoID = " & JigyoshoID)

                If Rows.Length > 0 Then
                    ' 共同事業所などがある場合は、その場合のけんぽ名称を見る必要がある。
                    KenpoJimushoCode = NullReplace.NStr(Rows(0)("KenpoJimushoCode"))
                    KenpoSeiriCode1 = NullReplace.NStr(Rows(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NullReplace.NStr(Rows(0)("KenpoSeiriCode2"))
                End If
            End If


            ' Health insurance takes precedence over pension. The two parts are joined with "－"
            ' only when both are present: "12" and "3456" give "12－3456", while "12" with an empty
            ' second part gives "12".
            If KenpoKanyuKbn Then
                seiriCodeInfo.KenpoJimushoCode = KenpoJimushoCode
                If Not KenpoSeiriCode1.Equals(String.Empty) Or Not KenpoSeiriCode2.Equals(String.Empty) Then
                    If KenpoSeiriCode1.Equals(String.Empty) Or KenpoSeiriCode2.Equals(String.Empty) Then
                        SeiriCode1 = String.Empty
                    Else
                        SeiriCode1 = "－"
                    End If
                    seiriCodeInfo.SeiriCode = CStr(KenpoSeiriCode1 & SeiriCode1 & KenpoSeiriCode2)
                    seiriCodeInfo.SeiriCode1 = CStr(KenpoSeiriCode1)
                    seiriCodeInfo.SeiriCode2 = CStr(KenpoSeiriCode2)
                Else
                    seiriCodeInfo.SeiriCode = String.Empty
                    seiriCodeInfo.SeiriCode1 = String.Empty
                    seiriCodeInfo.SeiriCode2 = String.Empty
                End If
            ElseIf KounenKanyuKbn Then
                ' Same joining rule as the health-insurance branch, applied to the pension codes;
                ' KenpoJimushoCode is left unset in this branch.
                If Not KounenSeiriCode1.Equals(String.Empty) Or Not KounenSeiriCode2.Equals(String.Empty) Then
                    If KounenSeiriCode1.Equals(String.Empty) Or KounenSeiriCode2.Equals(String.Empty) Then
                        SeiriCode2 = String.Empty
                    Else
                        SeiriCode2 = "－"
                    End If
                    seiriCodeInfo.SeiriCode = CStr(KounenSeiriCode1 & SeiriCode2 & KounenSeiriCode2)
                    seiriCodeInfo.SeiriCode1 = KounenSeiriCode1
                    seiriCodeInfo.SeiriCode2 = KounenSeiriCode2
                Else
                    seiriCodeInfo.SeiriCode = String.Empty
                    seiriCodeInfo.SeiriCode1 = String.Empty
                    seiriCodeInfo.SeiriCode2 = String.Empty
                End If

            End If
        End If
        Return seiriCodeInfo

    End Function
    ''' <summary>
    ''' Returns two parts joined by a dot: the value from NkyReportCommon.GetOutputGengo for the
    ''' date, then the era from DateUtil.ToJapaneseEra.
    ''' </summary>
    Private Function EditShiharaiGengo(ByVal ymd As Date) As String
        Dim tmp As New DateUtil()
        Dim jpDate As JapaneseEra = tmp.ToJapaneseEra(ymd)
        Return String.Format("{0}.{1}", NkyReportCommon.GetOutputGengo(ymd), jpDate.Era)

    End Function
End Class

''' <summary>
''' 組合用　帳票制御クラス
''' </summary>
''' <remarks></remarks>
Public Class NkyShoyoTodokeKumiaiEditControl
    Inherits EditBase

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Delegates the whole output to a NkyShoyoTodokeEditControl. It copies UserContext and turns
    ''' IsKumiaiKenpo on before calling that control's OutputEdit with the same report and info.
    ''' </summary>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, _
                           ByVal info As OutputInfoItem)
        Dim edit As NkyShoyoTodokeEditControl = New NkyShoyoTodokeEditControl()
        edit.UserContext = UserContext
        '組合フラグを立てる
        edit.IsKumiaiKenpo = True
        'それぞれのフォーマットを表示
        edit.OutputEdit(Report, info)
    End Sub

End Class

' Fills a paged report form, ten employees per page, with pay-date, amount and code data taken
' from the DataSet passed to OutputEdit. OutputEdit caches the tables and the customize settings
' in fields and filters the employee rows. For each page it opens the form, picks the monochrome
' or color layer and calls setPrintData once per row. setPrintData reads those shared fields and
' uses the helper functions to turn dates into era digits, amounts into thousands and flags into a
' category code, writing each value to a named form field. OutputEdit must fill the fields before
' any setPrintData call.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
'''NkyShoyoTodokeKojin帳票Editクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("10.1.0")> _
Public Class NkyShoyoTodokeKojinEdit
    Inherits EditBase

#Region "定数定義"

    'コンパイラにより定数として枠組内に組み込まれる定数
    Const CLASSNAME As String = "NkyShoyoTodokeKojin"
    Const FORMNAME As String = "NkyShoyoTodokeKojin"
    ''' <summary>
    ''' Layer lists handed to Report.LayerSet; the color set is used when
    ''' ReportCommonInfo.Instance.Color is true, the black one otherwise.
    ''' </summary>
    Const LEIYA_BLACK As String = "DATA, LABEL, WAKU"
    Const LEIYA_COLOR As String = "DATA(COLOR), LABEL(COLOR), WAKU(COLOR)"

    ''' <summary>
    ''' Era names that GetEraCode compares against the era string produced by DateUtil and built
    ''' into EditDate's output.
    ''' </summary>
    Const MEIJI As String = "明治"
    Const TAISYO As String = "大正"
    Const SYOWA As String = "昭和"
    Const HESEI As String = "平成"
    Const STR_ZERO As String = "0"
    Const INT_ZERO As Integer = 0
    Const INT_ONE As Integer = 1
    Const STR_NEN As String = "年"
    Const STR_GETU As String = "月"
    Const STR_HI As String = "日"
    ''' <summary>
    ''' Bounds used by EditTotalShikyu: amounts below INT_SEN print as zero thousands, and amounts
    ''' above INT_MAX print as STR_9999.
    ''' </summary>
    Const INT_MAX As Integer = 9999999
    Const INT_SEN As Integer = 1000
    Const STR_9999 As String = "9999"
    Const STR_0000 As String = "0000"
    Const STR_SPACE As String = " "

    Const STR_ONE As String = "1"
    Const STR_TWO As String = "2"
    Const STR_THREE As String = "3"
    Const STR_FOUR As String = "4"
    Const STR_FIVE As String = "5"
    Const STR_SIX As String = "6"
    Const STR_SEVEN As String = "7"
    ''' <summary>
    ''' Full-width hyphen placed between the two parts of a registration code in GetSeiriCode.
    ''' </summary>
    Const STR_HAIFUN As String = "－"

#End Region

    ''' <summary>
    ''' Tables and settings are assigned in OutputEdit and then read by setPrintData and
    ''' GetSeiriCode on every row, so these fields are the state shared between the calls.
    ''' </summary>
    Private printData As New DataSet() '印刷対象データ
    Private printNkyKyuyoShikyubiData As New DataTable() '対象支給日テーブル
    Private printCmmKomonsakiInfo As New DataTable() '提出先機関情報
    Private printShainInfo As New DataTable() '社員情報
    ''' <summary>
    ''' Filtered employee rows; ROW_CNT in OutputEdit indexes this array across all pages, while the
    ''' slot on the page is a separate 0 to 9 counter.
    ''' </summary>
    Private printShainInfoRow As DataRow() '行格納用
    Private printHokenInfo As New DataTable() '保険者情報
    Private printJigyosyoInfo As New DataTable() '事業所情報
    ''' <summary>
    ''' True selects column 1 of PrintTypeString and slot numbers 11 to 20 in setPrintData; false
    ''' selects column 0 and slots 01 to 10.
    ''' </summary>
    Private printColorFlg As Boolean = False
    Private shikyuBi As String = String.Empty
    Private customInfo As New NkyShoyoTodokeCustomInfo()
    ''' <summary>
    ''' Set only after FormOpen returns, so the page's Finally block calls FormClose only for a form
    ''' that was actually opened.
    ''' </summary>
    Private Openflg As Boolean = False

#Region "印字項目設定"
    '印字項目設定
    Private Enum PrintType

        ''' <summary>
        ''' Each value is a row index into PrintTypeString, so the order here must match the row
        ''' order of that array.
        ''' </summary>
        ShikyubiYear1 = 0
        ShikyubiYear2 = 1
        ShikyubiMonth1 = 2
        ShikyubiMonth2 = 3
        ShikyubiDay1 = 4
        ShikyubiDay2 = 5
        ShikyubiY = 6
        ShikyubiM = 7
        JigyoshoCode = 8
        JigyoshoSeiriCode = 9
        TesyutsuHiY = 10
        TesyutsuHiM = 11
        TesyutsuHiD = 12
        ZipCodeZenhan = 13
        ZipCodeKohan = 14
        Address1 = 15
        Address2 = 16
        KomonsakiName = 17
        DaihyoshaName = 18
        DaihyoshaTelShi = 19
        DaihyoshaTelKyoku = 20
        DaihyoshaTelBan = 21
        ShikyubiGengo = 22

    End Enum

    ''' <summary>
    ''' Form field names: column 0 is the monochrome field and column 1 the color field, read as
    ''' PrintTypeString(item, section). Example: PrintType.ShikyubiMonth1 is 2, so in color it names
    ''' "Shikyubi-09".
    ''' </summary>
    Private PrintTypeString As String(,) = New String(,) { _
            {"Shikyubi-01", "Shikyubi-07"}, _
            {"Shikyubi-02", "Shikyubi-08"}, _
            {"Shikyubi-03", "Shikyubi-09"}, _
            {"Shikyubi-04", "Shikyubi-10"}, _
            {"Shikyubi-05", "Shikyubi-11"}, _
            {"Shikyubi-06", "Shikyubi-12"}, _
            {"ShikyubiY", "ShikyubiY1"}, _
            {"ShikyubiM", "ShikyubiM1"}, _
            {"JigyoshoCode", "JigyoshoCode1"}, _
            {"JigyoshoSeiriCode", "JigyoshoSeiriCode1"}, _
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
            {"ShikyubiGengo", "ShikyubiGengo1"}}

#End Region

    ''' <summary>
    ''' 帳票の印字処理
    ''' </summary>
    ''' <param name="report"></param>
    ''' <param name="info"></param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' The outer Finally disposes the cached tables on every exit, including the early Exit Sub
        ' when no employee row is selected.
        Try
            '帳票タイプ設定
            printColorFlg = ReportCommonInfo.Instance.Color
            'DS/テーブルを取得
            customInfo = info.Customize
            printNkyKyuyoShikyubiData = info.Data.Tables("M_NkyShoyoShikyubi")
            printCmmKomonsakiInfo = info.Data.Tables("M_CmmKomonsakiInfo")
            printShainInfo = info.Data.Tables("ShainInfoTbl")
            '出力順区分によって、データをソート
            If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
                ' With office order on, an empty office code selects rows whose JigyoshoCode is
                ' null, and a code selects only that office's rows; with office order off every
                ' row is taken. Nothing is sorted here.
                If String.Empty.Equals(customInfo.JigyosyoCode) Then
                    printShainInfoRow = printShainInfo.Select("JigyoshoCode Is Null ")
                Else
                    printShainInfoRow = printShainInfo.Select("JigyoshoCode = '" + customInfo.JigyosyoCode + "' ")
                End If
            Else
                printShainInfoRow = printShainInfo.Select()
            End If
            ' These two tables feed GetSeiriCode and the submission-target block in setPrintData.
            printJigyosyoInfo = info.Data.Tables("M_NkyJigyosho")
            printHokenInfo = info.Data.Tables("M_NkyHoken")
            '日付制御
            shikyuBi = customInfo.ShikyuBi

            ' With zero rows no form is opened and nothing is printed.
            Dim iTotalRow As Integer = printShainInfoRow.Length
            If 0 = iTotalRow Then

                Exit Sub

            End If
            '総ページ= 総データ数÷10行で切り上げ
            Dim PAGE_MAX_COUNT As Integer
            ' Running index into printShainInfoRow; it is not reset per page, so the second page
            ' starts at row 10.
            Dim ROW_CNT As Integer = 0
            ' Ceiling division: 23 rows gives 23 \ 10 + 1 = 3 pages, while 20 rows gives exactly
            ' 2.
            If iTotalRow Mod 10 = 0 Then
                PAGE_MAX_COUNT = iTotalRow \ 10
            Else
                PAGE_MAX_COUNT = iTotalRow \ 10 + 1
            End If
            'データ印字ループ（ページループ）
            For page As Integer = 0 To PAGE_MAX_COUNT - 1
                ' Each page has its own Try, so a failure while filling one page still closes that
                ' page's form.
                Try
                    Openflg = False
                    'フォームオープン
                    Report.FormOpen(FORMNAME, True)
                    Openflg = True
                    '帳票タイプ設定
                    If Not printColorFlg Then
                        'モノクロ
                        Report.LayerSet(LEIYA_BLACK)
                    Else
                        'カラー
                        Report.LayerSet(LEIYA_COLOR)
                    End If
                    '座標指定
                    PositionSetting(Report, info)

                    '明細の印字項目セット
                    Dim lastRowIndex As Integer
                    ' Full pages fill slots 0 to 9, and the last page stops at the remaining
                    ' count. With 23 rows the last page (page 2) gets 23 - 20 - 1 = 2, so slots 0
                    ' to 2.
                    If (page <> PAGE_MAX_COUNT - 1) Then
                        lastRowIndex = 9
                    Else
                        lastRowIndex = iTotalRow - 10 * page - 1
                    End If
                    For row As Integer = 0 To lastRowIndex
                        ' row picks the slot on the form and ROW_CNT picks the data row.
                        setPrintData(Report, row, ROW_CNT)
                        ROW_CNT = ROW_CNT + 1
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

    ''' <summary>
    ''' Writes one employee's detail line into slot iRow, then rewrites the header and
    ''' submission-target fields. Those header values depend only on first table rows and
    ''' customInfo, so every call on a page writes the same header text.
    ''' </summary>
    Private Sub setPrintData(ByVal Report As EngineBase, ByVal iRow As Integer, ByVal rowCount As Integer)
        Dim rowOffset As Integer
        Dim dtLength As Integer
        Dim shikyubiDay As String
        Dim dtUtil As DateUtil
        Dim strShikyuGengou As String
        Dim isJigyosyo As Boolean
        Dim JigyoshoCode As String
        Dim jpEra As JapaneseEra
        Dim KenpoJimushoCode As String
        Dim shikyubiMonth As String
        Dim section As Integer
        ' Example: in color, slot iRow 3 becomes field suffix 3 + 11 = "14", giving names like
        ' "KenpoCode-14"; in monochrome the same slot is "04".
        If (printColorFlg) Then
            section = 1
            rowOffset = 11
        Else
            section = 0
            rowOffset = 1
        End If
        dtUtil = New DateUtil()
        jpEra = New JapaneseEra()
        '明治、大正、昭和、平成か
        jpEra = dtUtil.ToJapaneseEra(CDate(printNkyKyuyoShikyubiData.Rows(0)("ShikyuBi")))
        Dim KenpoInfo As StructSeiriCode
        ' Year, month and day are padded to two digits so each can be split into two single-digit
        ' cells; era year 5 becomes "05", printed as "0" and "5".
        Dim shikyubiYear As String = NullReplace.NStr(jpEra.Year).TrimEnd.PadLeft(2, "0")
        shikyubiMonth = NullReplace.NStr(jpEra.Month).TrimEnd.PadLeft(2, "0")
        shikyubiDay = NullReplace.NStr(jpEra.Day).TrimEnd.PadLeft(2, "0")
        ' The era cell is filled only for code 7 from GetEraCode; every other era leaves it empty.
        If GetEraCode(jpEra.Era) = STR_SEVEN Then
            strShikyuGengou = STR_SEVEN
        Else
            strShikyuGengou = String.Empty
        End If
        Report.Text(PrintTypeString(PrintType.ShikyubiGengo, section), strShikyuGengou)
        Report.Text(PrintTypeString(PrintType.ShikyubiYear1, section), shikyubiYear.Substring(0, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiYear2, section), shikyubiYear.Substring(1, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiMonth1, section), shikyubiMonth.Substring(0, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiMonth2, section), shikyubiMonth.Substring(1, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiDay1, section), shikyubiDay.Substring(0, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiDay2, section), shikyubiDay.Substring(1, 1))
        Report.Text(PrintTypeString(PrintType.ShikyubiY, section), shikyubiYear)
        Report.Text(PrintTypeString(PrintType.ShikyubiM, section), shikyubiMonth)

        '事業所コード 
        isJigyosyo = False
        ' isJigyosyo is reused further down in the condition for printing the submission-target
        ' block.
        If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
            isJigyosyo = True
        End If
        ' An office code only counts with office order on; otherwise GetSeiriCode gets an empty
        ' code and returns the values from the JigyoshoID 0 insurer row.
        If isJigyosyo AndAlso Not String.Empty.Equals(customInfo.JigyosyoCode) Then
            KenpoInfo = GetSeiriCode(customInfo.JigyosyoCode.TrimEnd)
        Else
            '社員リストが出力順＝事業所且つ 事業所コード=NullはNullデータを保険者テーブルから取得
            KenpoInfo = GetSeiriCode(String.Empty)
        End If
        ' Either value may be Nothing when GetSeiriCode found no insurer row or the membership
        ' flags are off, and it is passed to Report.Text as is.
        JigyoshoCode = KenpoInfo.SeiriCode
        KenpoJimushoCode = KenpoInfo.KenpoJimushoCode
        Report.Text(PrintTypeString(PrintType.JigyoshoCode, section), KenpoJimushoCode)
        Report.Text(PrintTypeString(PrintType.JigyoshoSeiriCode, section), JigyoshoCode)

        dtLength = 0
        dtLength = printShainInfoRow.Length
        ' OutputEdit exits before paging when no row was selected, so this test holds on every
        ' call from it.
        If (dtLength > 0) Then
            '・健保コード
            Report.Text("KenpoCode-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), printShainInfoRow(rowCount).Item("KenpoCode"))
            '・生年月日
            Dim SanteiDate As String = EditDate(NullReplace.NStr(printShainInfoRow(rowCount).Item("Birthday")).TrimEnd())
            Dim Birthday As String = String.Empty
            If SanteiDate IsNot Nothing AndAlso Not String.Empty.Equals(SanteiDate) Then
                ' EditDate's text has the era name in characters 0 and 1, the year in 2 and 3, the
                ' month in 5 and 6 and the day in 8 and 9. The result is the era code followed by
                ' six digits, with 昭和 giving a leading "5". This relies on a two-character era
                ' name, and an unknown era leaves only the digits.
                Birthday = GetEraCode(SanteiDate.Substring(0, 2)) + SanteiDate.Substring(2, 2) + (SanteiDate.Substring(5, 2)) + SanteiDate.Substring(8, 2)
                Report.Text("Birthday-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), Birthday)
            End If
            ' Date.CompareTo compares the full value, so the dates match only when their times
            ' also match; an empty pay date on either side fails in CDate.
            Dim isCheck As Boolean = IsSameDate(CDate(NullReplace.NStr(printNkyKyuyoShikyubiData.Rows(0)("ShikyuBi")).TrimEnd()), CDate(NullReplace.NStr(printShainInfoRow(rowCount)("ShikyuBi")).TrimEnd()))
            '・支給日
            Dim KobetsuShikyubi As String = EditDate(NullReplace.NStr(printShainInfoRow(rowCount)("ShikyuBi")).TrimEnd())
            ' The employee's own pay date is printed only when it differs from the header date and
            ' the pay amount is positive. Its digits come from the same fixed positions as the
            ' birthday: 2, 3, 5, 6, 8 and 9.
            If (Not isCheck AndAlso (NullReplace.NDec(printShainInfoRow(rowCount).Item("HoushuShukeiTaisho")) > 0)) Then

                Dim strkobetsuShikyuGengou As String
                If GetEraCode(KobetsuShikyubi.Substring(0, 2)) = STR_SEVEN Then
                    strkobetsuShikyuGengou = STR_SEVEN
                Else
                    strkobetsuShikyuGengou = String.Empty
                End If
                Report.Text("KobetsuGengo-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), strkobetsuShikyuGengou)
                Report.Text("KobetsuShikyubi01-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(2, 1))
                Report.Text("KobetsuShikyubi02-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(3, 1))
                Report.Text("KobetsuShikyubi03-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(5, 1))
                Report.Text("KobetsuShikyubi04-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(6, 1))
                Report.Text("KobetsuShikyubi05-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(8, 1))
                Report.Text("KobetsuShikyubi06-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), KobetsuShikyubi.Substring(9, 1))
            End If
            '・報酬計算対象額
            Dim HoushuShukei As Decimal = NullReplace.NDec(printShainInfoRow(rowCount).Item("HoushuShukeiTaisho"))
            Dim Genbutsu As Decimal = NullReplace.NDec(printShainInfoRow(rowCount).Item("GenbutsuShukeiTaisho"))
            Dim result As Decimal
            ' The printed pay amount excludes the in-kind part: a total of 300,000 with 20,000 in
            ' kind prints "280,000" through editMoney and "20,000" in the in-kind cell.
            result = HoushuShukei - Genbutsu
            If (result.CompareTo(0) = 0) Then
                'ゼロの場合
                Report.Text("HoushuShukeiTaisho-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), 0)
            Else
                Report.Text("HoushuShukeiTaisho-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), editMoney(NullReplace.NStr(result)))
            End If
            If (Genbutsu.CompareTo(0) = 0) Then
                'ゼロの場合
                Report.Text("Genbutsu-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), 0)
            Else
                Report.Text("Genbutsu-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), editMoney(NullReplace.NStr(Genbutsu)))
            End If
            ' The four total cells hold the amount in thousands, one character each. A zero total
            ' leaves the first three blank and puts "0" in the last, the same layout as
            ' EditTotalShikyu's "   0" for small amounts.
            If (HoushuShukei.CompareTo(0) = 0) Then
                'ゼロの場合
                Report.Text("TotalShikyu01-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), String.Empty)
                Report.Text("TotalShikyu02-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), String.Empty)
                Report.Text("TotalShikyu03-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), String.Empty)
                Report.Text("TotalShikyu04-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), "0")
            Else
                ' Example: 56,000 becomes "  56", so the cells get " ", " ", "5" and "6".
                Dim TotalShikyu As String = EditTotalShikyu(HoushuShukei)
                Report.Text("TotalShikyu01-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), TotalShikyu.Substring(0, 1))
                Report.Text("TotalShikyu02-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), TotalShikyu.Substring(1, 1))
                Report.Text("TotalShikyu03-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), TotalShikyu.Substring(2, 1))
                Report.Text("TotalShikyu04-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), TotalShikyu.Substring(3, 1))
            End If
            '・社員名
            Report.Text("ShainName-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), Strings.MidB2(NullReplace.NStr(printShainInfoRow(rowCount).Item("ShainName")).TrimEnd(), 1, 18).Value)
            '被保険者の種別
            Dim HihokenshaSyubetsu As String = SetSyubetu(printShainInfoRow(rowCount).Item("Seibetsu"), printShainInfoRow(rowCount).Item("KounaiinKbn"), printShainInfoRow(rowCount).Item("KikinShutokuYmd"), printShainInfoRow(rowCount).Item("KikinSoshitsuYmd"), printShainInfoRow(rowCount).Item("HihokenshaKbn"))
            ' SetSyubetu's branches cover every combination of its three flags, so one of 1, 2, 3,
            ' 5, 6 or 7 is always written here.
            Report.Text("HihokenshaSyubetsu-" + (iRow + rowOffset).ToString().PadLeft(2, "0"), HihokenshaSyubetsu)

        End If
        '提出日
        Report.Text(PrintTypeString(PrintType.TesyutsuHiY, section), customInfo.TeishutsuBiYear)
        Report.Text(PrintTypeString(PrintType.TesyutsuHiM, section), customInfo.TeishutsuBiMonth)
        Report.Text(PrintTypeString(PrintType.TesyutsuHiD, section), customInfo.TeishutsuBiDay)
        '◆提出先機関
        Dim sptTel1() As String
        Dim sptZip() As String
        ' The zip, address, representative and phone cells are skipped only when KenpoKbn of the
        ' first insurer row is "0", office order is on, komonsakiInfoFlgValue is 0 and an office
        ' code is set; any other combination prints them. The first rows of the insurer and
        ' submission-target tables must exist.
        If Not (NullReplace.NStr(printHokenInfo.Rows(0)("KenpoKbn")) = "0") Or (isJigyosyo = False) Or Not (customInfo.komonsakiInfoFlgValue = 0) Or (customInfo.JigyosyoCode = "") Then
            ' Example: "123-4567" fills both zip cells, while a value without a hyphen fills only
            ' the first.
            Dim zipValue As String = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("ZipCode")).TrimEnd
            ' The zip and phone are split on hyphens, and each later part is printed only when
            ' it is present.
            sptZip = zipValue.Split("-"c)
            '郵便番号（前半）
            '郵便番号（前半・後半にわけない）
            If Not String.Empty.Equals(sptZip(0)) Then
                Report.Text(PrintTypeString(PrintType.ZipCodeZenhan, section), sptZip(0))
                If sptZip.Length > 1 Then
                    Report.Text(PrintTypeString(PrintType.ZipCodeKohan, section), sptZip(1))
                End If
            End If
            '住所1
            If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address1")).TrimEnd) Then
                Report.Text(PrintTypeString(PrintType.Address1, section), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address1")).TrimEnd)
            End If
            '住所2
            If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address2")).TrimEnd) Then
                Report.Text(PrintTypeString(PrintType.Address2, section), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Address2")).TrimEnd)
            End If
            '代表者名
            If STR_ONE.Equals(NullReplace.NStr(customInfo.komonsakiInfoFlgValue)) AndAlso Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaName")).TrimEnd) Then
                ' The representative name needs komonsakiInfoFlgValue to read "1" as text, which
                ' is stricter than the non-zero test in the block condition.
                Report.Text(PrintTypeString(PrintType.DaihyoshaName, section), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("DaihyoshaName")).TrimEnd)
            End If
            '電話
            Dim Tel1Value As String = NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("Tel1")).TrimEnd
            ' Example: "03-1234-5678" fills all three phone cells, while "0312345678" fills only
            ' the first.
            sptTel1 = Tel1Value.Split("-"c)
            If Not String.Empty.Equals(sptTel1(0)) Then
                Report.Text(PrintTypeString(PrintType.DaihyoshaTelShi, section), sptTel1(0))
                If sptTel1.Length > 1 Then
                    Report.Text(PrintTypeString(PrintType.DaihyoshaTelKyoku, section), sptTel1(1))
                End If
                If sptTel1.Length > 2 Then
                    Report.Text(PrintTypeString(PrintType.DaihyoshaTelBan, section), sptTel1(2))
                End If
            End If
        End If
        '提出先機関名
        If Not String.Empty.Equals(NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("KomonsakiName")).TrimEnd) Then
            ' The organization name is written outside the conditional block, so it prints
            ' whenever it is non-blank.
            Report.Text(PrintTypeString(PrintType.KomonsakiName, section), NullReplace.NStr(printCmmKomonsakiInfo.Rows(0)("KomonsakiName")).TrimEnd)
        End If


    End Sub
    ''' <summary>
    ''' 日付を漢字文字列に変換(平成27年--)
    ''' </summary>
    ''' <param name="DateObject">Date オブジェクト</param>
    ''' <returns>漢字表示の日付文字列</returns>
    ''' <remarks>漢字表示の日付文字列</remarks>
    Private Function EditDate(ByVal DateObject As Object) As String

        ' Returns Nothing for Nothing or an empty string; any other value must pass CDate.
        If DateObject Is Nothing Or CStr(DateObject) = "" Then
            Return Nothing
        End If

        Dim dayStr As String
        Dim ut As DateUtil
        Dim monthStr As String
        Dim sb As New System.Text.StringBuilder()
        ut = New DateUtil()
        Dim jDate As JapaneseEra = ut.ToJapaneseEra(CDate(DateObject))
        Dim yearStr As String = NullReplace.NStr(jDate.Year).TrimEnd.PadLeft(2, "0")
        monthStr = NullReplace.NStr(jDate.Month).TrimEnd.PadLeft(2, "0")
        dayStr = NullReplace.NStr(jDate.Day).TrimEnd.PadLeft(2, "0")

        ' Output is the era name, a two-digit year, 年, a two-digit month, 月, a two-digit day, 日.
        ' Callers cut it at fixed character positions, so the padding must stay.
        sb.Append(jDate.Era)
        sb.Append(yearStr)
        sb.Append("年")
        sb.Append(monthStr)
        sb.Append("月")
        sb.Append(dayStr)
        sb.Append("日")

        Return sb.ToString

    End Function
    ''' <summary>
    ''' Maps the four era names to the odd codes 1, 3, 5 and 7; any other text returns an empty
    ''' string.
    ''' </summary>
    Private Function GetEraCode(ByVal era As String) As String

        Dim result As String

        If MEIJI.Equals(era) Then
            result = STR_ONE
        ElseIf TAISYO.Equals(era) Then
            result = STR_THREE
        ElseIf SYOWA.Equals(era) Then
            result = STR_FIVE
        ElseIf HESEI.Equals(era) Then
            result = STR_SEVEN
        Else
            result = String.Empty
        End If

        Return result

    End Function

    ''' <summary>
    ''' Compares full Date values, so a difference in the time of day counts as a different date.
    ''' </summary>
    Private Function IsSameDate(ByVal shikyubiHead As Date, ByVal shikyubiBody As Date) As Boolean
        If 0 = shikyubiHead.CompareTo(shikyubiBody) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Derives three 0/1 flags. Hoken is HihokenshaKbn read as a boolean. Sei is 0 only when
    ''' Seibetsu reads "0", and any other value gives 1. Koureisha is 0 only when KounaiinKbn is 0.
    ''' </summary>
    Private Function SetSyubetu(ByVal Seibetsu As Object, ByVal KounaiinKbn As Object, ByVal KikinShutokuYmd As Object, ByVal KikinSoshitsuYmd As Object, ByVal HihokenshaKbn As Object) As String
        '性別 被保険者区分
        Dim Hoken As Integer = INT_ZERO

        '最上部の値が1の場合
        If HihokenshaKbn IsNot Nothing AndAlso NullReplace.NBool(HihokenshaKbn) Then
            Hoken = INT_ONE
        End If

        Dim Koureisha As Integer
        Dim Sei As Integer
        If "0".Equals(NullReplace.NStr(Seibetsu)) Then
            '一番上が0の場合
            Sei = INT_ZERO
        Else
            '一番上が1の場合
            Sei = INT_ONE
        End If
        '一番上が0の場合
        If (INT_ZERO = NullReplace.NInt(KounaiinKbn)) Then
            Koureisha = INT_ZERO
        Else
            Koureisha = INT_ONE
        End If
        Dim HihokenshaSyubetsu As String = Nothing
        ' Codes by (Sei, Koureisha, Hoken): (0,0,0)=1, (1,0,0)=2, (either,1,0)=3, (0,0,1)=5,
        ' (1,0,1)=6, (either,1,1)=7. Koureisha 1 overrides Sei, and with Hoken 1 each code is the
        ' Hoken 0 code plus 4.
        If (0 = Sei) AndAlso (0 = Hoken) AndAlso (0 = Koureisha) Then
            HihokenshaSyubetsu = STR_ONE
        ElseIf (1 = Sei) AndAlso (0 = Koureisha) AndAlso (0 = Hoken) Then
            HihokenshaSyubetsu = STR_TWO
        ElseIf ((1 = Sei) Or (0 = Sei)) AndAlso (1 = Koureisha) AndAlso (0 = Hoken) Then
            HihokenshaSyubetsu = STR_THREE
        ElseIf (0 = Sei) AndAlso (0 = Koureisha) AndAlso (1 = Hoken) Then
            HihokenshaSyubetsu = STR_FIVE
        ElseIf (1 = Sei) AndAlso (0 = Koureisha) AndAlso (1 = Hoken) Then
            HihokenshaSyubetsu = STR_SIX
        ElseIf ((1 = Sei) Or (0 = Sei)) AndAlso (1 = Koureisha) AndAlso (1 = Hoken) Then
            HihokenshaSyubetsu = STR_SEVEN
        End If


        Return HihokenshaSyubetsu

    End Function

    ''' <summary>
    ''' Returns the amount in whole thousands as a four-character field, right-aligned with spaces.
    ''' Example: 1,234,567 \ 1000 = 1234, returned as "1234"; 56,000 gives "  56".
    ''' </summary>
    Private Function EditTotalShikyu(ByVal num As Decimal) As String


        If String.Empty.Equals(NullReplace.NStr(num)) Then
            'もしnumがnull、あるいは、「」の場合、制御終了
            Return String.Empty
        End If
        Dim sb As New System.Text.StringBuilder()
        ' Anything under 1000, including negative amounts, collapses to "   0".
        If INT_SEN > NullReplace.NInt(num) Then
            'もしnumが1000未満の場合、「   0」を当てはめて。
            sb.Append("   0")
            Return sb.ToString
        End If


        ' Above 9,999,999 the quotient would need more than four digits, so it is capped at
        ' "9999"; exactly 9,999,999 also reaches 9999 by division.
        If INT_MAX < NullReplace.NInt(num) Then
            'もしnumが9999999より大きい場合、「9999」を当てはめて
            sb.Append(STR_9999)
            Return sb.ToString
        End If
        'numは上限ある場合、以下のステップを実行する
        Dim Answer1 As Integer = NullReplace.NInt(num) \ INT_SEN
        Dim len As Integer = Answer1.ToString().Length
        ' Pads with 4 - len spaces; len is at most 4 here because the cap above keeps the quotient
        ' at or below 9999.
        For i As Integer = 0 To 4 - len - 1
            sb.Append(STR_SPACE)
        Next
        sb.Append(NullReplace.NStr(Answer1).TrimEnd)
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Nothing returns an empty string; otherwise digits are grouped with commas, so 1234567
    ''' becomes "1,234,567" and 0 becomes "0".
    ''' </summary>
    Private Function editMoney(ByVal money As String) As String

        If money Is Nothing Then
            Return String.Empty
        End If
        Return Format(NullReplace.NDec(money), "##,###,##0")

    End Function

    ''' <summary>
    ''' Resolves the office code to a JigyoshoID and takes the membership flags and default codes
    ''' from the insurer row with JigyoshoID 0. An office-specific insurer row overrides only
    ''' KenpoJimushoCode and the two Kenpo registration codes; the Kanyu flags and Kounen codes
    ''' always come from row 0.
    ''' </summary>
    Private Function GetSeiriCode(ByVal JigyoshoCode As String) As StructSeiriCode
        Dim drHoken As DataRow()
        ' "0" means no office was found; it is kept when the code is empty or not present in
        ' printJigyosyoInfo.
        Dim JigyoshoID As String = "0"
        Dim KenpoJimushoCode As String
        Dim KenpoKanyuKbn As Boolean
        Dim KenpoSeiriCode1 As String
        Dim KenpoSeiriCode2 As String
        Dim KounenKanyuKbn As Boolean
        Dim KounenSeiriCode1 As String
        Dim KounenSeiriCode2 As String
        Dim sc As New StructSeiriCode()
        If Not JigyoshoCode.Equals(String.Empty) Then
            Dim drJigyosyo As DataRow() = printJigyosyoInfo.Select(" JigyoshoCode = '" + JigyoshoCode.Replace("'", "''") + "'")
            If (drJigyosyo.Length > 0) Then
                JigyoshoID = NullReplace.NStr(drJigyosyo(0)("JigyoshoID"))
            End If
        End If
        ' Without a JigyoshoID 0 row the structure comes back with all fields Nothing.
        drHoken = printHokenInfo.Select(" JigyoshoID = 0 ")
        If drHoken.Length > 0 Then
            KenpoJimushoCode = NullReplace.NStr(drHoken(0)("KenpoJimushoCode"))
            KenpoKanyuKbn = NullReplace.NBool(drHoken(0)("KenpoKanyuKbn"))
            KenpoSeiriCode1 = NullReplace.NStr(drHoken(0)("KenpoSeiriCode1"))
            KenpoSeiriCode2 = NullReplace.NStr(drHoken(0)("KenpoSeiriCode2"))
            KounenKanyuKbn = NullReplace.NBool(drHoken(0)("KounenKanyuKbn"))
            KounenSeiriCode1 = NullReplace.NStr(drHoken(0)("KounenSeiriCode1"))
            KounenSeiriCode2 = NullReplace.NStr(drHoken(0)("KounenSeiriCode2"))

            If Not JigyoshoID.Equals("0") Then

                Dim dr As DataRow() = printHokenInfo.Select(" JigyoshoID = " + JigyoshoID)
                If (dr.Length > 0) Then
                    KenpoJimushoCode = NullReplace.NStr(dr(0)("KenpoJimushoCode"))
                    KenpoSeiriCode1 = NullReplace.NStr(dr(0)("KenpoSeiriCode1"))
                    KenpoSeiriCode2 = NullReplace.NStr(dr(0)("KenpoSeiriCode2"))
                End If
            End If
            ' Kenpo takes precedence over Kounen; when only KounenKanyuKbn is set,
            ' KenpoJimushoCode is left Nothing.
            If KenpoKanyuKbn Then
                sc.KenpoJimushoCode = KenpoJimushoCode

                ' The hyphen is inserted only when both parts are non-empty: "12" and "345" give
                ' "12－345", while "" and "345" give "345".
                If Not KenpoSeiriCode1.Equals(String.Empty) OrElse Not KenpoSeiriCode2.Equals(String.Empty) Then
                    Dim Haifun As String
                    If KenpoSeiriCode1.Equals(String.Empty) OrElse KenpoSeiriCode2.Equals(String.Empty) Then
                        Haifun = String.Empty
                    Else
                        Haifun = STR_HAIFUN
                    End If
                    sc.SeiriCode = KenpoSeiriCode1 & Haifun & KenpoSeiriCode2
                    sc.SeiriCode1 = KenpoSeiriCode1
                    sc.SeiriCode2 = KenpoSeiriCode2
                Else
                    sc.SeiriCode = String.Empty
                    sc.SeiriCode1 = String.Empty
                    sc.SeiriCode2 = String.Empty
                End If

            ElseIf KounenKanyuKbn Then
                If Not KounenSeiriCode1.Equals(String.Empty) OrElse Not KounenSeiriCode2.Equals(String.Empty) Then
                    Dim Haifun As String
                    If KounenSeiriCode1.Equals(String.Empty) OrElse KounenSeiriCode2.Equals(String.Empty) Then
                        Haifun = String.Empty
                    Else
                        Haifun = STR_HAIFUN
                    End If
                    sc.SeiriCode = KounenSeiriCode1 & Haifun & KounenSeiriCode2
                    sc.SeiriCode1 = KounenSeiriCode1
                    sc.SeiriCode2 = KounenSeiriCode2
                Else
                    sc.SeiriCode = String.Empty
                    sc.SeiriCode1 = String.Empty
                    sc.SeiriCode2 = String.Empty
                End If
            End If
        End If
        Return sc
    End Function

    ''' <summary>
    ''' Result of GetSeiriCode; any field not set there stays Nothing.
    ''' </summary>
    Private Structure StructSeiriCode
        Dim KenpoJimushoCode As String
        Dim SeiriCode1 As String
        Dim SeiriCode2 As String
        Dim SeiriCode As String
    End Structure


End Class

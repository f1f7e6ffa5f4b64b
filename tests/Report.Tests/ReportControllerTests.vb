Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports NPOI.SS.UserModel

''' <summary>
''' Reports of 009 run as the screens start them: OutputInfoCollection.add + ReportController.ReportStart.
''' </summary>
Public Class ReportControllerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder under the system
    ''' temp path and outputs of different tests never mix.
    ''' </summary>
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "Report.Tests." & Guid.NewGuid().ToString("N"))

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A test that fails before writing anything leaves no folder, and Directory.Delete throws
        ' on a missing path, so the check comes first.
        If Directory.Exists(m_Folder) Then Directory.Delete(m_Folder, True)
    End Sub

    ''' <summary>
    ''' KomonsakiID and Name are what the reports print in their headers: Name is checked as
    ''' KaishaMei, and the ID appears in the Excel book's first cell.
    ''' </summary>
    Private Shared Function Context() As UserContextData
        Dim ctx As New UserContextData()
        ctx.SubSystemID = "Nky"
        ctx.Komonsaki = New KomonsakiSelectData()
        ctx.Komonsaki.KomonsakiID = "000123"
        ctx.Komonsaki.Name = "株式会社テスト商事"
        Return ctx
    End Function

    ''' <summary>n bank branches as the bank master screen hands them over.</summary>
    Private Shared Function Branches(ByVal n As Integer) As DataSet
        ' Row i gets a four-digit bank code, a three-digit branch code and names ending in i; for
        ' example i=39 gives bankCode 0039, read back as BankCode-39 on page 1, and n=0 gives an
        ' empty table.
        Dim ds As New DataSet()
        Dim t As DataTable = ds.Tables.Add("M_NkyBankShiten")
        For Each c As String In {"bankCode", "bankName", "bankNameFurigana", "shitenCode", "shitenName", "shitenNameFurigana"}
            t.Columns.Add(c)
        Next
        For i As Integer = 1 To n
            t.Rows.Add(i.ToString("0000"), "銀行" & i, "ギンコウ" & i, i.ToString("000"), "支店" & i, "シテン" & i)
        Next
        Return ds
    End Function

    ''' <summary>The CSV output as (page, field) → text.</summary>
    Private Shared Function ReadFields(ByVal file As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        ' The CSV is decoded as Shift_JIS; any other encoding would garble the Japanese values
        ' compared below.
        For Each line As String In IO.File.ReadAllLines(file, Encoding.GetEncoding("Shift_JIS"))
            Dim cells As String() = line.Split(","c)
            ' A line such as 1,"PageNo","1" becomes the key 1|PageNo with value 1; if a page and
            ' field appear twice, the later line wins.
            fields(cells(0) & "|" & cells(1).Trim(""""c)) = cells(2).Trim(""""c)
        Next
        Return fields
    End Function

    <Fact>
    Public Sub BankListFillsSlotsPageByPageWithRunningNumbers()
        Dim infos As New OutputInfoCollection()
        ' One NkyBankEdit entry for one copy, with 41 rows, enough to spill onto a second page.
        infos.add(Context(), "NkyBankEdit", 1, ReportSyurui.NkyBankEdit, Branches(41), Nothing)
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        controller.ReportStart(Context(), OutputSyurui.CSV, PrintSyurui.Normal, False, infos, False, False)

        ' Single fails unless the run produced exactly one file.
        Dim fields As Dictionary(Of String, String) = ReadFields(controller.OutputFiles.Single())
        ' 39 branches a page: 41 rows give two pages, the second holding rows 40 and 41 in slots 01 and 02.
        Assert.Equal("株式会社テスト商事", fields("1|KaishaMei"))
        ' PageNo counts pages from 1 within the one CSV file.
        Assert.Equal("1", fields("1|PageNo"))
        Assert.Equal("0039", fields("1|BankCode-39"))
        Assert.Equal("2", fields("2|PageNo"))
        ' No keeps counting across pages without zero padding, while the slot suffix starts again
        ' at 01 on each page.
        Assert.Equal("40", fields("2|No-01"))
        Assert.Equal("支店41", fields("2|ShitenName-02"))
        ' Slots past the last row are left out of the CSV rather than written empty.
        Assert.False(fields.ContainsKey("2|No-03"))
    End Sub

    <Fact>
    Public Sub PreviewWritesThePagesAsPdf()
        Dim infos As New OutputInfoCollection()
        ' With zero rows the report must still produce a PDF.
        infos.add(Context(), "NkyBankEdit", 1, ReportSyurui.Preview, Branches(0), Nothing)
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        controller.ReportStart(Context(), OutputSyurui.Preview, PrintSyurui.Preview, False, infos, False, False)

        ' Preview writes the pages as a PDF file, so the file's first five bytes must be the PDF
        ' signature.
        Dim head As Byte() = IO.File.ReadAllBytes(controller.OutputFiles.Single()).Take(5).ToArray()
        Assert.Equal("%PDF-", Encoding.ASCII.GetString(head))
    End Sub

    <Fact>
    Public Sub TextConvertListIsWrittenAsExcelBookOfText()
        Dim data As New NkyTextConvertShoriChoiceData()
        ' The typed table gets its columns at run time here; these column names become the sheet's
        ' header row.
        With data.T_NkyTextConvertShoriChoice
            .Columns.Add("ShainCode", GetType(String))
            .Columns.Add("Kingaku", GetType(Integer))
            .Rows.Add("0007", 250000)
            .Rows.Add("0012", 198000)
        End With
        ' The months 4 to 6 appear in the sheet's first row; DataListName serves as both the
        ' report name and the file name.
        Dim params As New NkyTextConvertShoriChoiceParamData() With {.DataListName = "基本給一覧", .KyuyoMonthFrom = 4, .KyuyoMonthTo = 6, .ShoyoKaiFrom = 1, .ShoyoKaiTo = 2}
        Dim infos As New OutputInfoCollection()
        infos.add(Context(), "NkyTextConvertShoriChoiceEdit", 1, ReportSyurui.CreateNew, data, params)
        ' Setting ReportName on the first item is what makes the output file 基本給一覧.xls.
        infos.OutputInfos(0).Items(0).ReportName = params.DataListName
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        controller.ReportStart(Context(), OutputSyurui.Excel, PrintSyurui.Direct, False, infos, False, False)

        Dim file As String = controller.OutputFiles.Single()
        Assert.Equal("基本給一覧.xls", Path.GetFileName(file))
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read)
            Dim sheet As ISheet = WorkbookFactory.Create(fs).GetSheetAt(0)
            ' Row 0 holds the context's KomonsakiID in cell 0 and the range built from
            ' KyuyoMonthFrom 4 and KyuyoMonthTo 6 in cell 3.
            Assert.Equal("000123", sheet.GetRow(0).GetCell(0).StringCellValue)
            Assert.Equal("給与月：4月～6月", sheet.GetRow(0).GetCell(3).StringCellValue)
            ' Row 2 holds the column names and the details begin at row 3, so row 4 is the second
            ' data row: 0012 with 198000.
            Assert.Equal("Kingaku", sheet.GetRow(2).GetCell(1).StringCellValue)
            ' The detail cells are formatted as text first, so amounts stay text.
            Assert.Equal(CellType.String, sheet.GetRow(4).GetCell(1).CellType)
            Assert.Equal("198000", sheet.GetRow(4).GetCell(1).StringCellValue)
            Assert.Equal("0012", sheet.GetRow(4).GetCell(0).StringCellValue)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownEditClassIsReported()
        Dim infos As New OutputInfoCollection()
        ' No Edit class of this name exists, and ReportStart must throw TypeLoadException rather
        ' than skip the entry.
        infos.add(Context(), "NkyNoSuchEdit", 1, ReportSyurui.Report, New DataSet(), Nothing)
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        Assert.Throws(Of TypeLoadException)(Sub() controller.ReportStart(Context(), OutputSyurui.Preview, PrintSyurui.Preview, False, infos, False, False))
    End Sub

    <Fact>
    Public Sub SanteiGeppenListReadsTheMonthThatSF8LeavesAsNoMonth()
        ' 社会保険算定情報 SF8 (従前改定一括削除) leaves JyuzenKaiteiTsuki "000000" on its rows
        Dim santei As DataTable = New NkyShahoSanteiData().T_NkyShahoSantei.Copy()
        ' KanriID and ShainCode are taken from the row count, so the 000000 row becomes 000001 and
        ' the 202509 row becomes 000002, in slots 01 and 02.
        For Each kaitei As String In {"000000", "202509"}
            Dim row As DataRow = santei.NewRow()
            row("JimushoID") = "J" : row("NaibuID") = 1 : row("KanriID") = santei.Rows.Count + 1 : row("SanteiKaishiYm") = "202604"
            row("ShainCode") = "00000" & (santei.Rows.Count + 1) : row("ShainName") = "Yamada Taro" : row("JyuzenKaiteiTsuki") = kaitei
            santei.Rows.Add(row)
        Next
        Dim data As New DataSet()
        ' santei is a copy, so it belongs to no DataSet yet and can be added here; a DataTable can
        ' belong to only one DataSet.
        data.Tables.Add(santei)
        data.Tables.Add("CustomInfo").Columns.AddRange({New DataColumn("PrintJimusyo"), New DataColumn("SanteiKaishiYm")})
        ' The SanteiKaishiYm condition names 202604, the same month as both rows, so both rows are
        ' expected in the output.
        data.Tables("CustomInfo").Rows.Add("0", " And SanteiKaishiYm = 202604")
        Dim infos As New OutputInfoCollection()
        infos.add(Context(), "NkySanteiGeppenEdit", 1, ReportSyurui.Report, data, Nothing)
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        controller.ReportStart(Context(), OutputSyurui.CSV, PrintSyurui.Normal, False, infos, False, False)

        Dim fields As Dictionary(Of String, String) = ReadFields(controller.OutputFiles.Single())
        ' The 000000 row still fills its slot, as SyainID-01 shows, but gets no Kaitei field at
        ' all.
        Assert.Equal("000001", fields("1|SyainID-01"))
        Assert.False(fields.ContainsKey("1|Kaitei-01"))
        ' 202509 is shown as 令和7年9月, since 2025 is Reiwa year 7.
        Assert.Equal("令和7年9月", fields("1|Kaitei-02"))
    End Sub

    <Fact>
    Public Sub RishokuPayPeriodsOfAMonthEndClosingDayWithNoDaySet()
        ' 給与締日 not set (0, month end) and separation on 2026/03/25: pay periods 3/1-3/25 and 2/1-2/28
        Dim data As New DataSet()
        ' Only the columns are defined, and the address and representative fields are empty
        ' strings.
        data.Tables.Add("M_CmmKomonsakiInfo").Columns.AddRange({New DataColumn("KomonsakiName"), New DataColumn("Address1"), New DataColumn("Address2"), New DataColumn("Tel1"), New DataColumn("DaihyoshaAddress1"), New DataColumn("DaihyoshaAddress2"), New DataColumn("DaihyoshaName")})
        data.Tables("M_CmmKomonsakiInfo").Rows.Add("テスト商事", "東京都", "", "03-0000-0000", "", "", "")
        ' M_NkyOutputStyle gets its columns but no rows.
        data.Tables.Add("M_NkyOutputStyle").Columns.AddRange({New DataColumn("OutputStyleCode"), New DataColumn("OutputStyleKbn")})
        Dim shain As DataTable = data.Tables.Add("NkyRishokuOutputTbl")
        For Each c As String In {"KoyouHihokenshaCode1B", "KoyouHihokenshaCode2B", "KoyouHihokenshaCode3B", "RouhoJimushoCode1E", "RouhoJimushoCode2E", "RouhoJimushoCode3E", "ShainNameA", "ShainNameFuriganaA", "ZipCodeA", "Address1A", "Address2A", "TelA"}
            shain.Columns.Add(c)
        Next
        shain.Columns.Add("TaishokuYmdA", GetType(Date))
        ' KyuyoShimebiC is an Integer column, so the 0 below stays a number and is not stored as
        ' the text "0".
        shain.Columns.Add("KyuyoShimebiC", GetType(Integer))
        Dim row As DataRow = shain.NewRow()
        row("ShainNameA") = "Yamada Taro" : row("TaishokuYmdA") = New Date(2026, 3, 25) : row("KyuyoShimebiC") = 0
        shain.Rows.Add(row)
        data.Tables.Add("TotalShikyutab0").Columns.Add("TotalShikyu")
        ' The test supplies two rows here and checks two period slots, -01 and -02.
        data.Tables("TotalShikyutab0").Rows.Add("300000")
        data.Tables("TotalShikyutab0").Rows.Add("300000")
        Dim infos As New OutputInfoCollection()
        infos.add(Context(), "NkyRishokuEdit", 1, ReportSyurui.Report, data, Nothing)
        Dim controller As New ReportController() With {.OutputFolder = m_Folder}

        controller.ReportStart(Context(), OutputSyurui.CSV, PrintSyurui.Normal, False, infos, False, False)

        Dim fields As Dictionary(Of String, String) = ReadFields(controller.OutputFiles.Single())
        ' The month is padded to two characters with a leading space. Period 1 runs 3/1 to 3/25,
        ' giving 25 days; period 2 runs 2/1 to 2/28, giving 28 days, since 2026 is not a leap
        ' year.
        Assert.Equal(" 3", fields("1|ShihariKikanKaishiM-01"))
        Assert.Equal("25", fields("1|ShiharaiKikanKisoDays-01"))
        Assert.Equal("28", fields("1|ShihariKikanSyuryoD-02"))
        Assert.Equal("28", fields("1|ShiharaiKikanKisoDays-02"))
    End Sub
End Class

Imports System.IO
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

''' <summary>
''' The OfficeStation export's book (ExcelCom), filled by the calls frmNkyOfficeStationOutput
''' makes and read back from the saved file.
''' </summary>
Public Class ExcelComTests
    Implements IDisposable

    Private Const Sheet As String = "登録データ"
    Private ReadOnly m_Desktop As String = Path.Combine(Path.GetTempPath(), "excelcom-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_OldDesktop As String = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
    Private ReadOnly m_Context As New UserContextData()
    Private ReadOnly m_OldEpapFolder As String = RegUtil.GetSettingString("ePAPFolder", "SystemInfo")
    Private m_TemplateFolder As String

    Public Sub New()
        ' The ePAP folder of App.config, made and written to the registry as the program's setup does.
        Jalnorex.Ixvorio.Nky.Start.NkySetup.Run()
        ' The folder dialog starts at the desktop: here a folder of the test's own.
        Directory.CreateDirectory(m_Desktop)
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", m_Desktop)
        ' A sub-system of its own, so the template folder is the test's own too.
        m_Context.SubSystemID = "XT" & Guid.NewGuid().ToString("N").Substring(0, 8)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", m_OldDesktop)
        If m_OldEpapFolder IsNot Nothing Then RegUtil.SaveSettingString("ePAPFolder", m_OldEpapFolder, "SystemInfo")
        Directory.Delete(m_Desktop, True)
        If m_TemplateFolder IsNot Nothing AndAlso Directory.Exists(m_TemplateFolder) Then
            Directory.Delete(m_TemplateFolder, True)
        End If
    End Sub

    ''' <summary>Installs a template where ExcelCom looks for it: a header in row 8 and a data
    ''' row 9 with a bold style and a formula in column C.</summary>
    Private Sub InstallTemplate(ByVal templateName As String)
        m_TemplateFolder = PathInfo.GetCrfFilePath(False, m_Context.SubSystemID, m_Context.SubSystemVersion, True)
        Directory.CreateDirectory(m_TemplateFolder)
        Dim book As New XSSFWorkbook()
        Dim s As ISheet = book.CreateSheet(Sheet)
        s.CreateRow(7).CreateCell(4).SetCellValue("社員コード")
        Dim bold As ICellStyle = book.CreateCellStyle()
        Dim font As IFont = book.CreateFont()
        font.IsBold = True
        bold.SetFont(font)
        Dim row As IRow = s.CreateRow(8)
        row.CreateCell(2).SetCellFormula("E9&""様""")
        row.CreateCell(4).CellStyle = bold
        Using fs As New FileStream(m_TemplateFolder & templateName, FileMode.Create)
            book.Write(fs)
        End Using
    End Sub

    Private Shared Function ReadBack(ByVal file As String) As IWorkbook
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read)
            Return New XSSFWorkbook(fs)
        End Using
    End Function

    <Fact>
    Public Sub TemplateIsFilledFromRowNineAndItsDataRowFilledDown()
        InstallTemplate("従業員情報一括編集テンプレート.xlsx")
        Dim xlsx As New ExcelCom()
        Dim answer As New DialogAnswer(DialogResult.OK, DialogResult.OK)
        Try
            Assert.True(xlsx.SelectFolder(m_Context, "従業員情報一括編集テンプレート", "従業員情報一括編集テンプレート.xlsx"))
            ' Three employees, as CreateReportDataEmployee passes them: data rows 9 to 11.
            xlsx.RowFillDown(Sheet, 9, 2)
            Dim valArr(2, 244) As Object
            Dim baseArr(2, 0) As Object
            For i As Integer = 0 To 2
                baseArr(i, 0) = i + 1
                valArr(i, 0) = "000" & (i + 1)
                valArr(i, 1) = "本人"
                valArr(i, 227) = "登録"
            Next
            valArr(1, 1) = Nothing
            xlsx.SetRangeCellValue(Sheet, 9, 5, 11, 245, valArr)
            xlsx.SetRangeCellValue(Sheet, 9, 2, baseArr)
            xlsx.SaveAndCheck(Nothing)
        Finally
            xlsx.Closeing()
            answer.Dispose()
        End Try
        Assert.Equal(0, answer.Left)

        Dim s As ISheet = ReadBack(Path.Combine(m_Desktop, "従業員情報一括編集テンプレート.xlsx")).GetSheet(Sheet)
        Assert.Equal("社員コード", s.GetRow(7).GetCell(4).StringCellValue)
        For i As Integer = 0 To 2
            Dim row As IRow = s.GetRow(8 + i)
            Assert.Equal(i + 1.0, row.GetCell(1).NumericCellValue)
            Assert.Equal("000" & (i + 1), row.GetCell(4).StringCellValue)
            Assert.Equal("登録", row.GetCell(4 + 227).StringCellValue)
            ' The filled-down rows keep the template row's style, and its formula follows the row.
            Assert.True(s.Workbook.GetFontAt(row.GetCell(4).CellStyle.FontIndex).IsBold)
            Assert.Equal("E" & (9 + i) & "&""様""", row.GetCell(2).CellFormula)
        Next
        ' Nothing leaves the cell empty; the array's columns past column 245 are left out.
        Assert.Equal(CellType.Blank, s.GetRow(9).GetCell(5).CellType)
        Assert.Equal(245, s.GetRow(8).LastCellNum)
    End Sub

    <Fact>
    Public Sub WithoutATemplateTheSheetIsMadeAndAnExistingFileIsKeptWhenTheUserSaysNo()
        Dim values(,) As Object = {{"0001", "山田", "太郎"}}
        Dim file As String = Path.Combine(m_Desktop, "オフィスステーション_給与連携データ03月.xlsx")

        Dim first As New ExcelCom()
        Using answer As New DialogAnswer(DialogResult.OK, DialogResult.OK)
            Assert.True(first.SelectFolder(m_Context, "オフィスステーション_給与連携データ03月", "給与データ取込テンプレート.xlsx"))
            first.SetRangeCellValue("給与データ", 6, 3, 6, 60, values)
            first.SaveAndCheck(Nothing)
            first.Closeing()
            Assert.Equal(0, answer.Left)
        End Using
        Assert.Equal("太郎", ReadBack(file).GetSheet("給与データ").GetRow(5).GetCell(4).StringCellValue)

        ' A second export to the same name is written only when the user agrees.
        values(0, 2) = "次郎"
        Dim second As New ExcelCom()
        Using answer As New DialogAnswer(DialogResult.OK, DialogResult.No)
            Assert.True(second.SelectFolder(m_Context, "オフィスステーション_給与連携データ03月", "給与データ取込テンプレート.xlsx"))
            second.SetRangeCellValue("給与データ", 6, 3, 6, 60, values)
            second.SaveAndCheck(Nothing)
            second.Closeing()
            ' The second answer went to the question whether to write over the file.
            Assert.Equal(0, answer.Left)
        End Using
        Assert.Equal("太郎", ReadBack(file).GetSheet("給与データ").GetRow(5).GetCell(4).StringCellValue)
    End Sub

    <Fact>
    Public Sub CancellingTheFolderDialogOpensNothing()
        Dim xlsx As New ExcelCom()
        Using answer As New DialogAnswer(DialogResult.Cancel)
            Assert.False(xlsx.SelectFolder(m_Context, "従業員情報一括編集テンプレート", "従業員情報一括編集テンプレート.xlsx"))
        End Using
        xlsx.Closeing()
        Assert.Empty(Directory.GetFiles(m_Desktop))
    End Sub

End Class

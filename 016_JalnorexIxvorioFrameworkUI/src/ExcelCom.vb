Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

''' <summary>
''' Writes an Excel book made from a template: SelectFolder asks where to save the book and
''' opens the template, RowFillDown and SetRangeCellValue fill its sheets (rows and columns
''' counted from 1, as in Excel), SaveAndCheck saves it, Closeing lets it go.
''' </summary>
<ClassVersion("1.0.0")>
Public Class ExcelCom

    Private m_book As IWorkbook
    Private m_savePath As String

    ''' <summary>The folder of the templates of a subsystem.</summary>
    Public Shared Function GetTemplateFolder(ByVal subSystemID As String) As String
        Dim root As String = RegUtil.GetSettingString("ePAPFolder", "SystemInfo")
        If String.IsNullOrEmpty(root) Then
            root = AppDomain.CurrentDomain.BaseDirectory
        End If
        Return IO.Path.Combine(IO.Path.Combine(root, "Template"), NStr(subSystemID))
    End Function

    ''' <summary>
    ''' Asks where to save the book (named <paramref name="fileName"/>, in the export folder) and
    ''' opens the template <paramref name="templateFileName"/>. False when the user cancelled or
    ''' the template is missing.
    ''' </summary>
    Public Function SelectFolder(ByVal userContext As UserContextData, ByVal fileName As String, ByVal templateFileName As String) As Boolean
        Dim templatePath As String = IO.Path.Combine(GetTemplateFolder(userContext.SubSystemID), templateFileName)
        If Not IO.File.Exists(templatePath) Then
            UIUtil.ShowErrorMessage("テンプレートファイルが見つかりません。" & Environment.NewLine & templatePath)
            Return False
        End If
        Using dialog As New SaveFileDialog()
            dialog.Title = "保存先の指定"
            Dim folder As String = New FwkFolderSettingLogicGW().GetFolderPath(userContext, "ExportFolderPath")
            If Not String.IsNullOrEmpty(folder) AndAlso IO.Directory.Exists(folder) Then
                dialog.InitialDirectory = folder
            End If
            dialog.FileName = fileName & IO.Path.GetExtension(templateFileName)
            dialog.Filter = "Excel ブック (*" & IO.Path.GetExtension(templateFileName) & ")|*" & IO.Path.GetExtension(templateFileName)
            If dialog.ShowDialog() <> DialogResult.OK Then
                Return False
            End If
            m_savePath = dialog.FileName
        End Using
        Using stream As New IO.FileStream(templatePath, IO.FileMode.Open, IO.FileAccess.Read)
            m_book = WorkbookFactory.Create(stream)
        End Using
        Return True
    End Function

    ''' <summary>Opens <paramref name="templatePath"/> to be saved as <paramref name="savePath"/>.</summary>
    Public Sub Open(ByVal templatePath As String, ByVal savePath As String)
        Using stream As New IO.FileStream(templatePath, IO.FileMode.Open, IO.FileAccess.Read)
            m_book = WorkbookFactory.Create(stream)
        End Using
        m_savePath = savePath
    End Sub

    Private Function GetSheet(ByVal sheetName As String) As ISheet
        Dim sheet As ISheet = m_book.GetSheet(sheetName)
        If sheet Is Nothing Then
            Throw New ArgumentException("The sheet " & sheetName & " is not in the book.")
        End If
        Return sheet
    End Function

    Private Shared Function GetCell(ByVal sheet As ISheet, ByVal rowIndex As Integer, ByVal columnIndex As Integer) As ICell
        Dim row As IRow = If(sheet.GetRow(rowIndex), sheet.CreateRow(rowIndex))
        Return If(row.GetCell(columnIndex), row.CreateCell(columnIndex))
    End Function

    ''' <summary>Copies row <paramref name="row"/> (its styles, formulas and height) into the <paramref name="count"/> rows below it.</summary>
    Public Sub RowFillDown(ByVal sheetName As String, ByVal row As Integer, ByVal count As Integer)
        Dim sheet As ISheet = GetSheet(sheetName)
        Dim source As IRow = sheet.GetRow(row - 1)
        If source Is Nothing Then
            Exit Sub
        End If
        For i As Integer = 1 To count
            Dim target As IRow = If(sheet.GetRow(row - 1 + i), sheet.CreateRow(row - 1 + i))
            target.Height = source.Height
            For Each cell As ICell In source.Cells
                Dim copy As ICell = If(target.GetCell(cell.ColumnIndex), target.CreateCell(cell.ColumnIndex))
                copy.CellStyle = cell.CellStyle
                If cell.CellType = CellType.Formula Then
                    copy.SetCellFormula(ShiftFormula(cell.CellFormula, i))
                End If
            Next
        Next
    End Sub

    ''' <summary>Moves the relative row numbers of a formula down by <paramref name="offset"/> rows.</summary>
    Private Shared Function ShiftFormula(ByVal formula As String, ByVal offset As Integer) As String
        Return System.Text.RegularExpressions.Regex.Replace(formula, "(?<![A-Za-z_$])(\$?[A-Z]{1,3})(\d+)(?![\d(])", _
            Function(m) m.Groups(1).Value & (Integer.Parse(m.Groups(2).Value) + offset).ToString())
    End Function

    ''' <summary>Writes <paramref name="values"/> (rows × columns) from row <paramref name="row"/>, column <paramref name="column"/>.</summary>
    Public Sub SetRangeCellValue(ByVal sheetName As String, ByVal row As Integer, ByVal column As Integer, ByVal values As Object(,))
        Dim sheet As ISheet = GetSheet(sheetName)
        For r As Integer = 0 To values.GetLength(0) - 1
            For c As Integer = 0 To values.GetLength(1) - 1
                SetValue(GetCell(sheet, row - 1 + r, column - 1 + c), values(r, c))
            Next
        Next
    End Sub

    ''' <summary>Writes <paramref name="values"/> into rows <paramref name="row"/>–<paramref name="lastRow"/> and <paramref name="columnCount"/> columns from <paramref name="column"/>.</summary>
    Public Sub SetRangeCellValue(ByVal sheetName As String, ByVal row As Integer, ByVal column As Integer, ByVal lastRow As Integer, _
                                 ByVal columnCount As Integer, ByVal values As Object(,))
        Dim sheet As ISheet = GetSheet(sheetName)
        For r As Integer = 0 To System.Math.Min(lastRow - row, values.GetLength(0) - 1)
            For c As Integer = 0 To System.Math.Min(columnCount, values.GetLength(1)) - 1
                SetValue(GetCell(sheet, row - 1 + r, column - 1 + c), values(r, c))
            Next
        Next
    End Sub

    Private Shared Sub SetValue(ByVal cell As ICell, ByVal value As Object)
        If value Is Nothing OrElse value Is DBNull.Value Then
            Exit Sub
        End If
        If TypeOf value Is Date Then
            cell.SetCellValue(CDate(value))
        ElseIf TypeOf value Is Decimal OrElse TypeOf value Is Double OrElse TypeOf value Is Integer OrElse TypeOf value Is Long _
            OrElse TypeOf value Is Single OrElse TypeOf value Is Short Then
            cell.SetCellValue(Convert.ToDouble(value))
        ElseIf TypeOf value Is Boolean Then
            cell.SetCellValue(CBool(value))
        Else
            cell.SetCellValue(value.ToString())
        End If
    End Sub

    ''' <summary>Saves the book where the user chose and tells the user.</summary>
    Public Sub SaveAndCheck(ByVal owner As Form)
        If m_book Is Nothing OrElse String.IsNullOrEmpty(m_savePath) Then
            Exit Sub
        End If
        Using stream As New IO.FileStream(m_savePath, IO.FileMode.Create, IO.FileAccess.Write)
            m_book.Write(stream, False)
        End Using
        UIUtil.ShowInfomationMessage("ファイルを出力しました。" & Environment.NewLine & m_savePath)
    End Sub

    ''' <summary>Lets the book go.</summary>
    Public Sub Closeing()
        If m_book IsNot Nothing Then
            m_book.Close()
            m_book = Nothing
        End If
    End Sub

End Class

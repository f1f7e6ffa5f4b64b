Imports System.IO
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

''' <summary>
''' Fills an Excel book from a template and saves it where the user chooses (the OfficeStation
''' export of frmNkyOfficeStationOutput): SelectFolder chooses the folder and opens the template,
''' RowFillDown and SetRangeCellValue fill its sheets, SaveAndCheck writes the file, and Closeing
''' lets the book go. Rows and columns are counted from 1, as in Excel.
''' The template is looked up in the folder of the books and note files of the sub-system
''' (PathInfo.GetCrfFilePath); while none is installed there, the book is made here and each sheet
''' is added under the name the first call gives it.
''' </summary>
Public Class ExcelCom

    Private m_Book As IWorkbook
    Private m_FromTemplate As Boolean
    Private m_SavePath As String

#Region "保存先の選択"
    ''' <summary>
    ''' Lets the user choose the folder to save in; the file is named <paramref name="fileName"/>
    ''' with the extension of the template. Then opens the template <paramref name="templateFileName"/>.
    ''' </summary>
    ''' <returns>False when the user cancels: nothing is opened then.</returns>
    Public Function SelectFolder(ByVal userContext As UserContextData, ByVal fileName As String, ByVal templateFileName As String) As Boolean

        Dim folder As String
        Using dlg As New FolderBrowserDialog()
            dlg.Description = "保存先の指定"
            dlg.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            If dlg.ShowDialog() <> DialogResult.OK Then
                Return False
            End If
            folder = dlg.SelectedPath
        End Using
        m_SavePath = Path.Combine(folder, fileName & Path.GetExtension(templateFileName))

        Dim templatePath As String = PathInfo.GetCrfFilePath(False, userContext.SubSystemID, userContext.SubSystemVersion, True) & templateFileName
        If File.Exists(templatePath) Then
            Using fs As New FileStream(templatePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                m_Book = WorkbookFactory.Create(fs)
            End Using
            m_FromTemplate = True
        Else
            m_Book = New XSSFWorkbook()
            m_FromTemplate = False
        End If
        Return True

    End Function
#End Region

#Region "行のコピー"
    ''' <summary>
    ''' Copies row <paramref name="row"/> of the sheet (its values, formulas, styles and height)
    ''' into the <paramref name="count"/> rows below it, as Excel's FillDown does. A row that is not
    ''' in the sheet copies nothing.
    ''' </summary>
    Public Sub RowFillDown(ByVal sheetName As String, ByVal row As Integer, ByVal count As Integer)

        Dim sheet As ISheet = GetSheet(sheetName)
        Dim source As IRow = sheet.GetRow(row - 1)
        If source Is Nothing Then
            Return
        End If
        Dim policy As New CellCopyPolicy()
        For i As Integer = 1 To count
            Dim target As IRow = If(sheet.GetRow(row - 1 + i), sheet.CreateRow(row - 1 + i))
            DirectCast(target, XSSFRow).CopyRowFrom(source, policy)
        Next

    End Sub
#End Region

#Region "セルへの値の設定"
    ''' <summary>
    ''' Writes <paramref name="values"/> into the cells from (<paramref name="startRow"/>,
    ''' <paramref name="startColumn"/>) to (<paramref name="endRow"/>, <paramref name="endColumn"/>):
    ''' values(0, 0) goes to the first cell. Values past the end of the range are left out.
    ''' </summary>
    Public Sub SetRangeCellValue(ByVal sheetName As String, ByVal startRow As Integer, ByVal startColumn As Integer,
                                 ByVal endRow As Integer, ByVal endColumn As Integer, ByVal values(,) As Object)

        Dim sheet As ISheet = GetSheet(sheetName)
        Dim lastRow As Integer = Math.Min(endRow - startRow, values.GetUpperBound(0))
        Dim lastColumn As Integer = Math.Min(endColumn - startColumn, values.GetUpperBound(1))
        For r As Integer = 0 To lastRow
            Dim sheetRow As IRow = If(sheet.GetRow(startRow - 1 + r), sheet.CreateRow(startRow - 1 + r))
            For c As Integer = 0 To lastColumn
                Dim cell As ICell = If(sheetRow.GetCell(startColumn - 1 + c), sheetRow.CreateCell(startColumn - 1 + c))
                SetCellValue(cell, values(r, c))
            Next
        Next

    End Sub

    ''' <summary>
    ''' Writes <paramref name="values"/> into as many cells as it has, from (<paramref name="startRow"/>,
    ''' <paramref name="startColumn"/>).
    ''' </summary>
    Public Sub SetRangeCellValue(ByVal sheetName As String, ByVal startRow As Integer, ByVal startColumn As Integer, ByVal values(,) As Object)
        SetRangeCellValue(sheetName, startRow, startColumn,
                          startRow + values.GetUpperBound(0), startColumn + values.GetUpperBound(1), values)
    End Sub

    ''' <summary>
    ''' Nothing (or DBNull) empties the cell and keeps its style; numbers and dates are stored as
    ''' numbers, True/False as logical values, anything else as text.
    ''' </summary>
    Private Shared Sub SetCellValue(ByVal cell As ICell, ByVal value As Object)
        If value Is Nothing OrElse TypeOf value Is DBNull Then
            cell.SetBlank()
        ElseIf TypeOf value Is Date Then
            cell.SetCellValue(CDate(value))
        ElseIf TypeOf value Is Boolean Then
            cell.SetCellValue(CBool(value))
        ElseIf TypeOf value Is Byte OrElse TypeOf value Is Short OrElse TypeOf value Is Integer OrElse TypeOf value Is Long OrElse
               TypeOf value Is Single OrElse TypeOf value Is Double OrElse TypeOf value Is Decimal Then
            cell.SetCellValue(CDbl(value))
        Else
            cell.SetCellValue(value.ToString())
        End If
    End Sub
#End Region

#Region "保存"
    ''' <summary>
    ''' Writes the book to the file chosen in SelectFolder. When that file is there already, the
    ''' user is asked first whether to write over it; the end is told in a message.
    ''' </summary>
    Public Sub SaveAndCheck(ByVal owner As IWin32Window)

        If File.Exists(m_SavePath) AndAlso
           MessageBox.Show(owner, m_SavePath & vbCrLf & "は既に存在します。上書きしますか？", "確認",
                           MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
            Return
        End If
        Using fs As New FileStream(m_SavePath, FileMode.Create, FileAccess.Write)
            m_Book.Write(fs)
        End Using
        MessageBox.Show(owner, m_SavePath & vbCrLf & "に出力しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
#End Region

#Region "終了"
    ''' <summary>Lets the book go without writing it; safe to call when nothing was opened.</summary>
    Public Sub Closeing()
        If m_Book IsNot Nothing Then
            m_Book.Close()
            m_Book = Nothing
        End If
    End Sub
#End Region

    ''' <summary>The sheet of that name; a book made here gets it added on first use.</summary>
    Private Function GetSheet(ByVal sheetName As String) As ISheet
        Dim sheet As ISheet = m_Book.GetSheet(sheetName)
        If sheet Is Nothing Then
            If m_FromTemplate Then
                Throw New ArgumentException("テンプレートにシート「" & sheetName & "」がありません。")
            End If
            sheet = m_Book.CreateSheet(sheetName)
        End If
        Return sheet
    End Function

End Class

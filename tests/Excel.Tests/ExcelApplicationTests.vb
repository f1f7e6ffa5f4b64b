Imports System.IO
Imports System.Reflection
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>
''' Excel books read as the screens read them: made by CreateObject("Excel.Application") and
''' driven by the same late-bound InvokeMember calls (NkyInputSheetCommon.GetMeisaiDataForExecel,
''' frmNkyTextConvertShoriChoice.Load).
''' </summary>
Public Class ExcelApplicationTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own folder under the temp
    ''' path, removed again in Dispose.
    ''' </summary>
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "excel-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(m_Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the books the tests wrote.
        Directory.Delete(m_Folder, True)
    End Sub

    ''' <summary>Writes an .xls book whose first sheet has the given cells ("A1" → value).</summary>
    Private Function MakeXls(ByVal name As String, ByVal cells As Dictionary(Of String, Object)) As String
        ' HSSF writes the binary .xls format; the second sheet makes Item(1) choose between sheets
        ' rather than take the only one.
        Dim book As New HSSFWorkbook()
        Dim sheet As ISheet = book.CreateSheet("Sheet1")
        book.CreateSheet("Sheet2")
        Dim dateStyle As ICellStyle = book.CreateCellStyle()
        ' Without this date style, K5 would be stored as a plain serial number, and row 0 could
        ' not read back the Date #2024-04-25#.
        dateStyle.DataFormat = book.CreateDataFormat().GetFormat("yyyy/mm/dd")
        For Each pair In cells
            Dim ref As New NPOI.SS.Util.CellReference(pair.Key)
            ' A row that an earlier key already made is reused, so that row 5 keeps all of A5..K5.
            Dim row As IRow = If(sheet.GetRow(ref.Row), sheet.CreateRow(ref.Row))
            Dim cell As ICell = row.CreateCell(ref.Col)
            ' The first matching Case wins, and every value that is neither String nor Date goes
            ' through CDbl, so the integer 1 reads back later as 1.0.
            Select Case True
                Case TypeOf pair.Value Is String
                    cell.SetCellValue(CStr(pair.Value))
                Case TypeOf pair.Value Is Date
                    cell.SetCellValue(CDate(pair.Value))
                    cell.CellStyle = dateStyle
                Case Else
                    cell.SetCellValue(CDbl(pair.Value))
            End Select
        Next
        Dim file As String = Path.Combine(m_Folder, name)
        Using fs As New FileStream(file, FileMode.Create)
            book.Write(fs)
        End Using
        Return file
    End Function

    <Fact>
    Public Sub InputSheetIsReadByTheLateBoundCallsOfNkyInputSheetCommon()
        ' Header in row 1 (D1 = 2), data from row 5, row 7 left empty, so row 8 comes after a gap.
        Dim file As String = MakeXls("input.xls", New Dictionary(Of String, Object) From {
            {"A1", "給与インプットシート"}, {"D1", 2},
            {"A5", 1}, {"B5", "0001"}, {"C5", "山田"}, {"D5", "太郎"}, {"J5", 21}, {"K5", #2024-04-25#},
            {"A6", 2}, {"B6", "0002"}, {"C6", "佐藤"}, {"J6", 18.5},
            {"A8", 3}, {"B8", "0003"}})

        ' The calls of GetMeisaiDataForExecel, as written there.
        Dim objApp As Object = CreateObject("Excel.Application")
        ' Every step is a late-bound InvokeMember call on the object the previous step returned,
        ' as in the screen.
        Dim objBooks As Object = objApp.GetType().InvokeMember("WorkBooks", BindingFlags.GetProperty, Nothing, objApp, Nothing)
        Dim objBook As Object = objBooks.GetType().InvokeMember(name:="Open", invokeAttr:=BindingFlags.InvokeMethod, binder:=Nothing,
                                                                 target:=objBooks, args:=New Object() {file})
        Dim objSheets As Object = objBook.GetType().InvokeMember("Sheets", BindingFlags.GetProperty, Nothing, objBook, Nothing)
        Dim objSheet As Object = objSheets.GetType().InvokeMember(name:="Item", invokeAttr:=BindingFlags.GetProperty, binder:=Nothing,
                                                                   target:=objSheets, args:=New Object() {1})
        ' Value of A1:T3 is a 1-based 3×20 array, so headerName(1, 4) is D1.
        Dim objHeaderCells As Object = objSheet.GetType().InvokeMember(name:="Range", invokeAttr:=BindingFlags.GetProperty, binder:=Nothing,
                                                                        target:=objSheet, args:=New Object() {"A1:T3"})
        Dim headerName(,) As Object = CType(objHeaderCells.GetType().InvokeMember("Value", BindingFlags.GetProperty, Nothing, objHeaderCells, Nothing), Object(,))
        ' Excel returns the number 2 as a Double; NInt turns it back to 2.
        Assert.Equal(2, NInt(headerName(1, 4)))
        Assert.Equal("給与インプットシート", headerName(1, 1))

        Dim rows As New List(Of Object())
        ' tableNo is the first row of each block: A5:CT1004 is 1000 rows by 98 columns (CT =
        ' 3×26+20).
        Dim tableNo As Integer = 5
        Dim blocks As Integer = 0
        Do
            Dim objCells As Object = objSheet.GetType().InvokeMember(name:="Range", invokeAttr:=BindingFlags.GetProperty, binder:=Nothing,
                                                                      target:=objSheet, args:=New Object() {"A" & CStr(tableNo) & ":CT" & CStr(tableNo + 999)})
            Dim shtValue(,) As Object = CType(objCells.GetType().InvokeMember("Value", BindingFlags.GetProperty, Nothing, objCells, Nothing), Object(,))
            blocks += 1
            Assert.Equal(1000, shtValue.GetLength(0))
            Assert.Equal(98, shtValue.GetLength(1))
            ' At the first empty A cell, Exit Do leaves both loops, so a block that is not full
            ' ends the reading and blocks stays 1.
            For i As Integer = 1 To shtValue.GetLength(0)
                If shtValue(i, 1) Is Nothing Then
                    Exit Do
                End If
                ' Array columns 1–4, 10 and 11 are A–D, J and K.
                rows.Add(New Object() {shtValue(i, 1), shtValue(i, 2), shtValue(i, 3), shtValue(i, 4), shtValue(i, 10), shtValue(i, 11)})
            Next
            ' Only if all 1000 rows were filled would the next block be A1005:CT2004.
            tableNo += 1000
        Loop
        ' Close and Quit release the book before Dispose deletes the folder.
        objBook.GetType().InvokeMember("Close", BindingFlags.InvokeMethod, Nothing, objBook, Nothing)
        objApp.GetType().InvokeMember("Quit", BindingFlags.InvokeMethod, Nothing, objApp, Nothing)

        ' Reading stops at the first row with an empty column A: row 8 after the gap is not read.
        Assert.Equal(1, blocks)
        Assert.Equal(2, rows.Count)
        ' Numbers come back as Double, dates as Date and empty cells as Nothing.
        Assert.Equal(New Object() {1.0, "0001", "山田", "太郎", 21.0, #2024-04-25#}, rows(0))
        Assert.Equal(New Object() {2.0, "0002", "佐藤", Nothing, 18.5, Nothing}, rows(1))
    End Sub

    <Fact>
    Public Sub TextConvertHeaderMustBeTextAndTheDataIsReadInBlocksOfTenRows()
        ' E1 is stored as the number 5, whereas the other header cells are text.
        Dim cells As New Dictionary(Of String, Object) From {{"A1", "1"}, {"B1", "給与"}, {"C1", "2024"}, {"D1", "4"}, {"E1", 5}}
        ' Rows 4–15 get A = "S4".."S15" and C = r×1000; column B stays empty.
        For r As Integer = 4 To 15
            cells("A" & r) = "S" & r
            cells("C" & r) = r * 1000
        Next
        Dim file As String = MakeXls("convert.xls", cells)

        ' The calls of frmNkyTextConvertShoriChoice.Load, as written there.
        Dim xlApp As Object = CreateObject("Excel.Application")
        Dim xlBooks As Object = xlApp.GetType().InvokeMember("WorkBooks", BindingFlags.GetProperty, Nothing, xlApp, Nothing)
        ' BindingFlags.Default is zero, so this flag set is just InvokeMethod.
        Dim xlBook As Object = xlBooks.GetType().InvokeMember("Open", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlBooks, New Object() {file})
        Dim xlSheets As Object = xlBook.GetType().InvokeMember("Sheets", BindingFlags.GetProperty, Nothing, xlBook, Nothing)
        Dim xlSheet As Object = xlSheets.GetType().InvokeMember("Item", BindingFlags.GetProperty, Nothing, xlSheets, New Object() {1})
        Dim xlCells As Object = xlSheet.GetType().InvokeMember("Range", BindingFlags.GetProperty, Nothing, xlSheet, New Object() {"A1:E1"})
        Dim cellValues(,) As Object = CType(xlCells.GetType.InvokeMember("Value", BindingFlags.GetProperty, Nothing, xlCells, Nothing), Object(,))
        ' DirectCast succeeds only when the cell value really is a String.
        Assert.Equal("給与", DirectCast(cellValues(1, 2), String))
        ' A header cell stored as a number is not text: Load takes each header by ToString.
        Assert.Throws(Of InvalidCastException)(Function() DirectCast(cellValues(1, 5), String))

        ' A ten-row block A14:C23: index 1 is row 14 and index 2 is row 15, which gives "S15" and
        ' 15000.0; row 16 is past the data, so it is Nothing.
        xlCells = xlSheet.GetType.InvokeMember("Range", BindingFlags.GetProperty Or BindingFlags.Default, Nothing, xlSheet, New Object() {"A14:C23"})
        cellValues = CType(xlCells.GetType.InvokeMember("Value", BindingFlags.GetProperty, Nothing, xlCells, Nothing), Object(,))
        Assert.Equal("S15", cellValues(2, 1))
        Assert.Null(cellValues(2, 2))
        Assert.Equal(15000.0, cellValues(2, 3))
        Assert.Null(cellValues(3, 1))

        ' After Close and Quit, the file is no longer held, so the Delete below must succeed.
        xlBook.GetType().InvokeMember("Close", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlBook, Nothing)
        xlApp.GetType().InvokeMember("Quit", BindingFlags.Default Or BindingFlags.InvokeMethod, Nothing, xlApp, Nothing)
        ' The book is closed: the file can be replaced.
        IO.File.Delete(file)
    End Sub

End Class

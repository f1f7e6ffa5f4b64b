' Stand-in for AdvanceSoftware ExcelCreator (ExcelCreator.XlsCreator), the vendor component that
' fills Excel books from a template. Only the members the report editors of 009 and the Excel
' engine of Framework.Report.Engine call are here; the real .xls/.xlsx work is handed to NPOI.
' Positions (Pos, RowCopy, PrintArea) are 0-based column/row numbers as in the vendor API.
Option Strict On

Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace ExcelCreator

    ''' <summary>Which lines of a range Attr.Box draws.</summary>
    Public Enum xlBoxType
        ''' <summary>every edge of every cell</summary>
        All
        ''' <summary>the bottom edge of the range</summary>
        Bottom
        ''' <summary>the lines between the cells (inner horizontal and vertical)</summary>
        Inside
    End Enum

    ''' <summary>The line kind of Attr.Box.</summary>
    Public Enum xlLineStyle
        ''' <summary>thin line</summary>
        InsideFrame
        ''' <summary>medium line</summary>
        OutsideFrame
    End Enum

    ''' <summary>An Excel book opened from a template (or a new one) and saved on CloseBook.</summary>
    Public Class XlsCreator

        Private m_Book As IWorkbook
        Private m_Sheet As ISheet
        Private m_OutFile As String
        Private m_Clip As CellArea
        Private ReadOnly m_Styles As New Dictionary(Of String, ICellStyle)

        ''' <summary>Opens the template (when the file exists) as a book to be saved under outFile.
        ''' Without a template a new book with one sheet is made; .xlsx names give an OOXML book,
        ''' all others the binary .xls format.</summary>
        Public Sub OpenBook(ByVal outFile As String, ByVal templateFile As String)
            m_OutFile = outFile
            m_Styles.Clear()
            m_Clip = Nothing
            If Not String.IsNullOrEmpty(templateFile) AndAlso File.Exists(templateFile) Then
                Using fs As New FileStream(templateFile, FileMode.Open, FileAccess.Read)
                    m_Book = WorkbookFactory.Create(fs)
                End Using
            ElseIf outFile IsNot Nothing AndAlso outFile.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                m_Book = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                m_Book = New NPOI.HSSF.UserModel.HSSFWorkbook()
            End If
            If m_Book.NumberOfSheets = 0 Then m_Book.CreateSheet("Sheet1")
            m_Sheet = m_Book.GetSheetAt(0)
        End Sub

        ''' <summary>Writes the book to the output file (when save is True) and closes it.</summary>
        Public Sub CloseBook(ByVal save As Boolean)
            If m_Book Is Nothing Then Return
            If save Then
                Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(m_OutFile))
                If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
                Using fs As New FileStream(m_OutFile, FileMode.Create, FileAccess.Write)
                    m_Book.Write(fs)
                End Using
            End If
            m_Book.Close()
            m_Book = Nothing
            m_Sheet = Nothing
        End Sub

        ''' <summary>The name of the current sheet; setting a name not in the book adds that sheet
        ''' (the first sheet of a new book is renamed instead).</summary>
        Public Property SheetName() As String
            Get
                Return m_Sheet.SheetName
            End Get
            Set(ByVal value As String)
                Dim idx As Integer = m_Book.GetSheetIndex(value)
                If idx < 0 Then
                    If m_Book.NumberOfSheets = 1 AndAlso m_Book.GetSheetAt(0).PhysicalNumberOfRows = 0 AndAlso m_Book.GetSheetName(0) = "Sheet1" Then
                        m_Book.SetSheetName(0, value)
                        idx = 0
                    Else
                        m_Book.CreateSheet(value)
                        idx = m_Book.GetSheetIndex(value)
                    End If
                End If
                m_Sheet = m_Book.GetSheetAt(idx)
            End Set
        End Property

        ''' <summary>The cell or range named in A1 style ("B3", "A1:E1"), moved dx columns and dy rows.</summary>
        Public Function Cell(ByVal address As String, Optional ByVal dx As Integer = 0, Optional ByVal dy As Integer = 0) As XlsCell
            Dim parts As String() = address.Split(":"c)
            Dim a As New CellReference(parts(0).Trim())
            Dim b As CellReference = If(parts.Length > 1, New CellReference(parts(1).Trim()), a)
            Return New XlsCell(Me, a.Col + dx, a.Row + dy, b.Col + dx, b.Row + dy)
        End Function

        ''' <summary>The cell (x, y) or the range (x, y)-(x2, y2), 0-based.</summary>
        Public Function Pos(ByVal x As Integer, ByVal y As Integer, Optional ByVal x2 As Integer = -1, Optional ByVal y2 As Integer = -1) As XlsCell
            Return New XlsCell(Me, x, y, If(x2 < 0, x, x2), If(y2 < 0, y, y2))
        End Function

        ''' <summary>Copies row src (0-based) with its cells and height over row dst.</summary>
        Public Sub RowCopy(ByVal src As Integer, ByVal dst As Integer)
            Dim s As IRow = m_Sheet.GetRow(src)
            If s Is Nothing Then Return
            CopyArea(New CellArea(0, src, Math.Max(0, s.LastCellNum - 1), src), 0, dst)
        End Sub

        ''' <summary>Sets the print area of the current sheet (0-based columns and rows).</summary>
        Public Sub PrintArea(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            m_Book.SetPrintArea(m_Book.GetSheetIndex(m_Sheet), x1, x2, y1, y2)
        End Sub

        Friend ReadOnly Property Sheet() As ISheet
            Get
                Return m_Sheet
            End Get
        End Property

        Friend Property Clip() As CellArea
            Get
                Return m_Clip
            End Get
            Set(ByVal value As CellArea)
                m_Clip = value
            End Set
        End Property

        Friend Function GetCell(ByVal col As Integer, ByVal row As Integer) As ICell
            Dim r As IRow = If(m_Sheet.GetRow(row), m_Sheet.CreateRow(row))
            Return If(r.GetCell(col), r.CreateCell(col))
        End Function

        ''' <summary>A copy of the cell's style with one change, shared between cells that need the same.</summary>
        Friend Function DerivedStyle(ByVal c As ICell, ByVal key As String, ByVal change As Action(Of ICellStyle)) As ICellStyle
            Dim k As String = c.CellStyle.Index.ToString() & "|" & key
            Dim st As ICellStyle = Nothing
            If Not m_Styles.TryGetValue(k, st) Then
                st = m_Book.CreateCellStyle()
                st.CloneStyleFrom(c.CellStyle)
                change(st)
                m_Styles(k) = st
            End If
            Return st
        End Function

        Friend Function FormatIndex(ByVal format As String) As Short
            Return m_Book.CreateDataFormat().GetFormat(format)
        End Function

        ''' <summary>Copies the values, styles and row heights of the area to (col, row).</summary>
        Friend Sub CopyArea(ByVal area As CellArea, ByVal col As Integer, ByVal row As Integer)
            For r As Integer = 0 To area.Y2 - area.Y1
                Dim sr As IRow = m_Sheet.GetRow(area.Y1 + r)
                If sr Is Nothing Then Continue For
                Dim dr As IRow = If(m_Sheet.GetRow(row + r), m_Sheet.CreateRow(row + r))
                dr.Height = sr.Height
                For c As Integer = 0 To area.X2 - area.X1
                    Dim sc As ICell = sr.GetCell(area.X1 + c)
                    If sc Is Nothing Then Continue For
                    Dim dc As ICell = If(dr.GetCell(col + c), dr.CreateCell(col + c))
                    dc.CellStyle = sc.CellStyle
                    Select Case sc.CellType
                        Case CellType.Numeric : dc.SetCellValue(sc.NumericCellValue)
                        Case CellType.String : dc.SetCellValue(sc.StringCellValue)
                        Case CellType.Boolean : dc.SetCellValue(sc.BooleanCellValue)
                        Case CellType.Formula : dc.SetCellFormula(sc.CellFormula)
                        Case Else : dc.SetBlank()
                    End Select
                Next
            Next
        End Sub
    End Class

    ''' <summary>A rectangle of cells, 0-based and inclusive.</summary>
    Friend Class CellArea
        Public ReadOnly X1, Y1, X2, Y2 As Integer
        Public Sub New(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            Me.X1 = Math.Min(x1, x2) : Me.Y1 = Math.Min(y1, y2) : Me.X2 = Math.Max(x1, x2) : Me.Y2 = Math.Max(y1, y2)
        End Sub
    End Class

    ''' <summary>A cell or a range of the current sheet.</summary>
    Public Class XlsCell
        Private ReadOnly m_Owner As XlsCreator
        Private ReadOnly m_Area As CellArea

        Friend Sub New(ByVal owner As XlsCreator, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            m_Owner = owner
            m_Area = New CellArea(x1, y1, x2, y2)
        End Sub

        Private Iterator Function Cells() As IEnumerable(Of ICell)
            For r As Integer = m_Area.Y1 To m_Area.Y2
                For c As Integer = m_Area.X1 To m_Area.X2
                    Yield m_Owner.GetCell(c, r)
                Next
            Next
        End Function

        ''' <summary>The value of the (first) cell: Double, String, Boolean, or Nothing when empty.
        ''' Setting writes numbers as numbers, dates as dates and anything else as text; a cell
        ''' formatted "@" takes every value as text.</summary>
        Public Property Value() As Object
            Get
                Dim c As ICell = m_Owner.GetCell(m_Area.X1, m_Area.Y1)
                Select Case c.CellType
                    Case CellType.Numeric : Return c.NumericCellValue
                    Case CellType.String : Return c.StringCellValue
                    Case CellType.Boolean : Return c.BooleanCellValue
                    Case CellType.Formula : Return c.CellFormula
                    Case Else : Return Nothing
                End Select
            End Get
            Set(ByVal v As Object)
                For Each c As ICell In Cells()
                    If v Is Nothing OrElse TypeOf v Is DBNull Then
                        c.SetBlank()
                    ElseIf c.CellStyle.GetDataFormatString() = "@" Then
                        ' A cell formatted as text keeps what is written as text.
                        c.SetCellValue(If(TypeOf v Is Date, CDate(v).ToString("yyyy/MM/dd"), v.ToString()))
                    ElseIf TypeOf v Is Date Then
                        c.SetCellValue(CDate(v))
                        If Not DateUtil.IsCellDateFormatted(c) Then
                            c.CellStyle = m_Owner.DerivedStyle(c, "fmt:yyyy/m/d", Sub(st) st.DataFormat = m_Owner.FormatIndex("yyyy/m/d"))
                        End If
                    ElseIf TypeOf v Is Boolean Then
                        c.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is String OrElse TypeOf v Is Char Then
                        c.SetCellValue(CStr(v))
                    ElseIf IsNumeric(v) Then
                        c.SetCellValue(CDbl(v))
                    Else
                        c.SetCellValue(v.ToString())
                    End If
                Next
            End Set
        End Property

        ''' <summary>Writes the value as text (codes keep their leading zeros).</summary>
        Public Property Str() As String
            Get
                Dim v As Object = Value
                Return If(v Is Nothing, String.Empty, v.ToString())
            End Get
            Set(ByVal v As String)
                For Each c As ICell In Cells()
                    c.SetCellValue(v)
                Next
            End Set
        End Property

        ''' <summary>The height of the rows, in points.</summary>
        Public WriteOnly Property RowHeight() As Double
            Set(ByVal v As Double)
                For r As Integer = m_Area.Y1 To m_Area.Y2
                    Dim row As IRow = If(m_Owner.Sheet.GetRow(r), m_Owner.Sheet.CreateRow(r))
                    row.HeightInPoints = CSng(v)
                Next
            End Set
        End Property

        Public ReadOnly Property Attr() As XlsAttr
            Get
                Return New XlsAttr(Me)
            End Get
        End Property

        ''' <summary>Copy() keeps the range for Paste(); Copy(dest) copies it to dest ("A12").</summary>
        Public Sub Copy(Optional ByVal dest As String = Nothing)
            If dest Is Nothing Then
                m_Owner.Clip = m_Area
            Else
                Dim d As New CellReference(dest.Split(":"c)(0))
                m_Owner.CopyArea(m_Area, d.Col, d.Row)
            End If
        End Sub

        ''' <summary>Pastes the range kept by Copy() with its top-left at this cell.</summary>
        Public Sub Paste()
            If m_Owner.Clip IsNot Nothing Then m_Owner.CopyArea(m_Owner.Clip, m_Area.X1, m_Area.Y1)
        End Sub

        Friend ReadOnly Property Owner() As XlsCreator
            Get
                Return m_Owner
            End Get
        End Property

        Friend ReadOnly Property Area() As CellArea
            Get
                Return m_Area
            End Get
        End Property

        Friend Function AllCells() As IEnumerable(Of ICell)
            Return Cells()
        End Function
    End Class

    ''' <summary>Format and borders of a range.</summary>
    Public Class XlsAttr
        Private ReadOnly m_Cell As XlsCell

        Friend Sub New(ByVal cell As XlsCell)
            m_Cell = cell
        End Sub

        ''' <summary>The number format ("@" = text).</summary>
        Public WriteOnly Property Format() As String
            Set(ByVal v As String)
                Dim idx As Short = m_Cell.Owner.FormatIndex(v)
                For Each c As ICell In m_Cell.AllCells()
                    c.CellStyle = m_Cell.Owner.DerivedStyle(c, "fmt:" & v, Sub(st) st.DataFormat = idx)
                Next
            End Set
        End Property

        ''' <summary>Draws lines on the range: all cell edges, the bottom edge, or the inner lines.</summary>
        Public Sub Box(ByVal type As xlBoxType, ByVal style As xlLineStyle)
            Dim line As BorderStyle = If(style = xlLineStyle.OutsideFrame, BorderStyle.Medium, BorderStyle.Thin)
            Dim a As CellArea = m_Cell.Area
            For Each c As ICell In m_Cell.AllCells()
                Dim top, bottom, left, right As Boolean
                Select Case type
                    Case xlBoxType.All
                        top = True : bottom = True : left = True : right = True
                    Case xlBoxType.Bottom
                        bottom = (c.RowIndex = a.Y2)
                    Case xlBoxType.Inside
                        bottom = (c.RowIndex < a.Y2) : right = (c.ColumnIndex < a.X2)
                End Select
                If Not (top OrElse bottom OrElse left OrElse right) Then Continue For
                Dim key As String = String.Format("box:{0}{1}{2}{3}{4}", If(top, "t", ""), If(bottom, "b", ""), If(left, "l", ""), If(right, "r", ""), line)
                c.CellStyle = m_Cell.Owner.DerivedStyle(c, key,
                    Sub(st)
                        If top Then st.BorderTop = line
                        If bottom Then st.BorderBottom = line
                        If left Then st.BorderLeft = line
                        If right Then st.BorderRight = line
                    End Sub)
            Next
        End Sub
    End Class

End Namespace

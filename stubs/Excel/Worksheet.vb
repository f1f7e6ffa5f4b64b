' Stand-in for the sheets and cell ranges of the Excel application (Worksheet.Range and
' Range.Value), read through NPOI. Value answers as Excel does: a single cell gives its value,
' a block of cells a two-dimensional Object array whose indexes start at 1 (row, column).
' Numbers come as Double, dates (cells with a date format) as Date, text as String, logical
' values as Boolean, error values as Integer (Excel's CVErr codes), empty cells as Nothing;
' a formula gives its last calculated value.
Option Strict On

Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel

Namespace Excel

    ''' <summary>A sheet of a book (Worksheet).</summary>
    Public Class Worksheet

        Private ReadOnly m_Sheet As ISheet

        Friend Sub New(ByVal sheet As ISheet)
            m_Sheet = sheet
        End Sub

        ''' <summary>The sheet's name.</summary>
        Public ReadOnly Property Name() As String
            Get
                Return m_Sheet.SheetName
            End Get
        End Property

        ''' <summary>The cells of an A1-style address: "B3", "A1:T3", "$A$5:$CT$1004".</summary>
        Public ReadOnly Property Range(ByVal Cell1 As String) As Range
            Get
                Return New Range(m_Sheet, Cell1)
            End Get
        End Property

    End Class

    ''' <summary>A rectangular block of cells of a sheet (Range).</summary>
    Public Class Range

        Private Shared ReadOnly s_Address As New Regex("^\$?([A-Za-z]{1,3})\$?([0-9]+)$")

        ' &H800A0000 + 2000 + the error's code, as Excel hands error values to COM callers.
        Private Const ErrorBase As Integer = &H800A07D0

        Private ReadOnly m_Sheet As ISheet
        Private ReadOnly m_FirstRow As Integer
        Private ReadOnly m_FirstColumn As Integer
        Private ReadOnly m_LastRow As Integer
        Private ReadOnly m_LastColumn As Integer

        Friend Sub New(ByVal sheet As ISheet, ByVal address As String)
            m_Sheet = sheet
            Dim parts() As String = address.Split(":"c)
            If parts.Length > 2 Then
                Throw New ArgumentException("Not a cell range: " & address)
            End If
            ParseCell(parts(0), m_FirstRow, m_FirstColumn)
            If parts.Length = 2 Then
                ParseCell(parts(1), m_LastRow, m_LastColumn)
            Else
                m_LastRow = m_FirstRow
                m_LastColumn = m_FirstColumn
            End If
            If m_LastRow < m_FirstRow Then
                Dim r As Integer = m_FirstRow : m_FirstRow = m_LastRow : m_LastRow = r
            End If
            If m_LastColumn < m_FirstColumn Then
                Dim c As Integer = m_FirstColumn : m_FirstColumn = m_LastColumn : m_LastColumn = c
            End If
        End Sub

        ''' <summary>The values of the cells (see the top of this file).</summary>
        Public ReadOnly Property Value() As Object
            Get
                If m_FirstRow = m_LastRow AndAlso m_FirstColumn = m_LastColumn Then
                    Return CellValue(m_FirstRow, m_FirstColumn)
                End If
                Dim rows As Integer = m_LastRow - m_FirstRow + 1
                Dim columns As Integer = m_LastColumn - m_FirstColumn + 1
                Dim values As Array = Array.CreateInstance(GetType(Object), New Integer() {rows, columns}, New Integer() {1, 1})
                For r As Integer = 1 To rows
                    For c As Integer = 1 To columns
                        values.SetValue(CellValue(m_FirstRow + r - 1, m_FirstColumn + c - 1), r, c)
                    Next
                Next
                Return values
            End Get
        End Property

        ''' <summary>The value of the cell at 0-based row and column of the sheet.</summary>
        Private Function CellValue(ByVal rowIndex As Integer, ByVal columnIndex As Integer) As Object
            Dim row As IRow = m_Sheet.GetRow(rowIndex)
            If row Is Nothing Then Return Nothing
            Dim cell As ICell = row.GetCell(columnIndex)
            If cell Is Nothing Then Return Nothing
            Dim kind As CellType = cell.CellType
            If kind = CellType.Formula Then
                kind = cell.CachedFormulaResultType
            End If
            Select Case kind
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then
                        Return DateUtil.GetJavaDate(cell.NumericCellValue)
                    End If
                    Return cell.NumericCellValue
                Case CellType.String
                    Return cell.StringCellValue
                Case CellType.Boolean
                    Return cell.BooleanCellValue
                Case CellType.Error
                    Return ErrorBase + CInt(cell.ErrorCellValue)
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>"CT1004" gives the 0-based row 1003 and column 97.</summary>
        Private Shared Sub ParseCell(ByVal text As String, ByRef rowIndex As Integer, ByRef columnIndex As Integer)
            Dim m As Match = s_Address.Match(text.Trim())
            If Not m.Success Then
                Throw New ArgumentException("Not a cell address: " & text)
            End If
            Dim column As Integer = 0
            For Each ch As Char In m.Groups(1).Value.ToUpperInvariant()
                column = column * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            columnIndex = column - 1
            rowIndex = Integer.Parse(m.Groups(2).Value) - 1
        End Sub

    End Class

End Namespace

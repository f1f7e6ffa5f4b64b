Imports System.Text.RegularExpressions
Imports ExcelCreator

''' <summary>
''' The engine of Excel books: FormOpen opens the template book of the layout (a new book when
''' there is none) and the editor writes cells through xlsCreator, or names objects with Text
''' (an A1 address writes that cell; any other name gets a row of name and value on the sheet).
''' Every output kind writes the book.
''' </summary>
<ClassVersion("1.0.0")>
Public Class EngineExcel
    Inherits EngineBase

    Private ReadOnly m_Xls As New XlsCreator()
    Private m_WorkFile As String
    Private m_Template As String
    Private m_Pages As Integer
    Private ReadOnly m_Rows As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly s_Address As New Regex("^\$?[A-Za-z]{1,3}\$?[0-9]+$")

    ''' <summary>The vendor object that writes the book (ExcelCreator.XlsCreator).</summary>
    Public ReadOnly Property xlsCreator() As XlsCreator
        Get
            Return m_Xls
        End Get
    End Property

    Public Overrides Sub FormOpen(ByVal layout As String, Optional ByVal newPage As Boolean = True)
        If m_WorkFile Is Nothing Then
            m_Template = FindLayout(layout, ".xls", ".xlsx")
            m_WorkFile = Path.Combine(Path.GetTempPath(), "ixvorio-" & Guid.NewGuid().ToString("N") & If(m_Template IsNot Nothing, Path.GetExtension(m_Template), ".xls"))
            m_Xls.OpenBook(m_WorkFile, m_Template)
            m_Pages = 1
            If m_Template Is Nothing Then m_Xls.SheetName = layout
        ElseIf newPage AndAlso m_Template Is Nothing Then
            m_Pages += 1
            m_Xls.SheetName = String.Format("{0}({1})", layout, m_Pages)
            m_Rows.Clear()
        End If
    End Sub

    Public Overrides Sub Sheet(ByVal name As String)
        m_Xls.SheetName = name
        m_Rows.Clear()
    End Sub

    Public Overrides Sub LayerSet(ByVal layers As String)
    End Sub

    Public Overrides Sub Text(ByVal field As String, ByVal value As Object)
        If s_Address.IsMatch(field) Then
            m_Xls.Cell(field.Replace("$", "")).Value = If(TypeOf value Is DBNull, Nothing, value)
            Return
        End If
        Dim row As Integer
        If Not m_Rows.TryGetValue(field, row) Then
            row = m_Rows.Count
            m_Rows(field) = row
            m_Xls.Pos(0, row).Str = field
        End If
        m_Xls.Pos(1, row).Str = ToText(value)
    End Sub

    Public Overrides Sub Visible(ByVal field As String, ByVal isVisible As Boolean)
    End Sub

    Public Overrides Sub TextHAlign(ByVal field As String, ByVal align As HAlign)
    End Sub

    Public Overrides Sub FormClose()
    End Sub

    Public Overrides Function Output(ByVal kind As OutputKind, ByVal fileBase As String) As String
        If m_WorkFile Is Nothing Then Return Nothing
        m_Xls.CloseBook(True)
        Dim file As String = fileBase & Path.GetExtension(m_WorkFile)
        IO.File.Copy(m_WorkFile, file, True)
        IO.File.Delete(m_WorkFile)
        m_WorkFile = Nothing
        Return file
    End Function
End Class

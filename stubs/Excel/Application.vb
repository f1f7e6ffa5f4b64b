' Stand-in for the Excel application (the COM server behind the ProgID "Excel.Application"),
' which the screens create late-bound and drive by InvokeMember: WorkBooks, Open, Sheets, Item,
' Range, Value, Close and Quit. VB's CreateObject("Excel.Application") makes this class through
' its ProgId. Only those members are here, under the names the callers pass (the binding is
' exact, not case-insensitive); the reading of the .xls/.xlsx books is handed to NPOI.
Option Strict On

Imports System.IO
Imports NPOI.SS.UserModel

Namespace Excel

    ''' <summary>The application: its collection of open books, and Quit.</summary>
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application

        Private ReadOnly m_Books As New Workbooks()

        ''' <summary>The open books (Application.Workbooks).</summary>
        Public ReadOnly Property WorkBooks() As Workbooks
            Get
                Return m_Books
            End Get
        End Property

        ''' <summary>Ends the application: every book still open is closed without saving.</summary>
        Public Sub Quit()
            m_Books.CloseAll()
        End Sub

    End Class

    ''' <summary>The books of the application (Workbooks).</summary>
    Public Class Workbooks

        Private ReadOnly m_Open As New List(Of Workbook)

        ''' <summary>Opens the book of the file (.xls or .xlsx, told by its content) for reading.
        ''' The file is read whole, so it stays free for other programs while the book is open.</summary>
        Public Function Open(ByVal Filename As String) As Workbook
            Dim book As IWorkbook
            Using fs As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                book = WorkbookFactory.Create(fs)
            End Using
            Dim result As New Workbook(Me, book, Filename)
            m_Open.Add(result)
            Return result
        End Function

        Friend Sub Remove(ByVal book As Workbook)
            m_Open.Remove(book)
        End Sub

        Friend Sub CloseAll()
            For Each book As Workbook In m_Open.ToArray()
                book.Close()
            Next
        End Sub

    End Class

    ''' <summary>An open book (Workbook).</summary>
    Public Class Workbook

        Private ReadOnly m_Owner As Workbooks
        Private m_Book As IWorkbook
        Private ReadOnly m_Sheets As Sheets

        Friend Sub New(ByVal owner As Workbooks, ByVal book As IWorkbook, ByVal fullName As String)
            m_Owner = owner
            m_Book = book
            m_Sheets = New Sheets(Me)
            Me.FullName = fullName
        End Sub

        ''' <summary>The path the book was opened from.</summary>
        Public ReadOnly Property FullName() As String

        ''' <summary>The sheets of the book, in their order in the book.</summary>
        Public ReadOnly Property Sheets() As Sheets
            Get
                Return m_Sheets
            End Get
        End Property

        Friend ReadOnly Property Book() As IWorkbook
            Get
                If m_Book Is Nothing Then
                    Throw New InvalidOperationException("The workbook is closed: " & FullName)
                End If
                Return m_Book
            End Get
        End Property

        ''' <summary>Closes the book without saving; the file is left as it was.</summary>
        Public Sub Close()
            If m_Book Is Nothing Then Return
            m_Book.Close()
            m_Book = Nothing
            m_Owner.Remove(Me)
        End Sub

    End Class

    ''' <summary>The sheets of a book (Sheets).</summary>
    Public Class Sheets

        Private ReadOnly m_Owner As Workbook

        Friend Sub New(ByVal owner As Workbook)
            m_Owner = owner
        End Sub

        ''' <summary>A sheet by its position (from 1, as in Excel) or by its name.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                Dim book As IWorkbook = m_Owner.Book
                Dim name As String = TryCast(Index, String)
                Dim sheet As ISheet
                If name IsNot Nothing Then
                    sheet = book.GetSheet(name)
                    If sheet Is Nothing Then
                        Throw New ArgumentException("No sheet named " & name & " in " & m_Owner.FullName)
                    End If
                Else
                    Dim position As Integer = Convert.ToInt32(Index)
                    If position < 1 OrElse position > book.NumberOfSheets Then
                        Throw New ArgumentOutOfRangeException(NameOf(Index), position, "No such sheet in " & m_Owner.FullName)
                    End If
                    sheet = book.GetSheetAt(position - 1)
                End If
                Return New Worksheet(sheet)
            End Get
        End Property

    End Class

End Namespace

Imports CoReportsU

''' <summary>
''' The engine of CoReports form layouts (.crf): each FormOpen starts a page of the layout, the
''' editor fills its named objects, and the pages are written as PDF (preview, print, PDF) or as
''' CSV of object and text.
''' </summary>
<ClassVersion("1.0.0")>
Public Class EngineCOReports
    Inherits EngineBase

    <ThreadStatic> Private Shared s_Current As EngineCOReports

    Private ReadOnly m_Draw As New CrDrawClass()
    Private m_Open As Boolean

    ''' <summary>The CoReports drawing object of the engine whose page is open (CoReportsU.CrDrawClass).</summary>
    Public Shared ReadOnly Property crDraw() As Object
        Get
            Return If(s_Current Is Nothing, Nothing, s_Current.m_Draw)
        End Get
    End Property

    ''' <summary>The pages filled so far.</summary>
    Public ReadOnly Property Pages() As IList(Of CrPage)
        Get
            Return m_Draw.Pages
        End Get
    End Property

    Protected Overridable Function LayoutName(ByVal layout As String) As String
        Return layout
    End Function

    Public Overrides Sub FormOpen(ByVal layout As String, Optional ByVal newPage As Boolean = True)
        s_Current = Me
        If m_Open AndAlso Not newPage Then Return
        Dim name As String = LayoutName(layout)
        m_Draw.FormOpen(If(FindLayout(name, ".crf", ".crp"), name))
        m_Open = True
    End Sub

    Public Overrides Sub LayerSet(ByVal layers As String)
        m_Draw.LayerSet(layers)
    End Sub

    Public Overrides Sub Text(ByVal field As String, ByVal value As Object)
        With m_Draw.Item(field)
            .Text = ToText(value)
            .Touched = True
        End With
    End Sub

    Public Overrides Sub Visible(ByVal field As String, ByVal isVisible As Boolean)
        With m_Draw.Item(field)
            .Visible = isVisible
            .Touched = True
        End With
    End Sub

    Public Overrides Sub TextHAlign(ByVal field As String, ByVal align As HAlign)
        m_Draw.Item(field).HAlign = CInt(align)
    End Sub

    Public Overrides Sub FormClose()
        If Not m_Open Then Return
        m_Draw.FormClose()
        m_Open = False
    End Sub

    Public Overrides Function Output(ByVal kind As OutputKind, ByVal fileBase As String) As String
        FormClose()
        Dim file As String
        Select Case kind
            Case OutputKind.Csv
                file = fileBase & ".csv"
                Using w As New StreamWriter(file, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                    For i As Integer = 0 To m_Draw.Pages.Count - 1
                        For Each line As String In CrDrawClass.PageLines(m_Draw.Pages(i))
                            Dim cells As String() = line.Split(ControlChars.Tab)
                            w.WriteLine(String.Join(",", {CStr(i + 1), Quote(cells(0)), Quote(cells(1))}))
                        Next
                    Next
                End Using
            Case OutputKind.Excel
                file = fileBase & ".xls"
                Dim xls As New ExcelCreator.XlsCreator()
                xls.OpenBook(file, Nothing)
                Dim row As Integer = 0
                For i As Integer = 0 To m_Draw.Pages.Count - 1
                    For Each line As String In CrDrawClass.PageLines(m_Draw.Pages(i))
                        Dim cells As String() = line.Split(ControlChars.Tab)
                        xls.Pos(0, row).Value = i + 1
                        xls.Pos(1, row).Str = cells(0)
                        xls.Pos(2, row).Str = cells(1)
                        row += 1
                    Next
                Next
                xls.CloseBook(True)
            Case Else
                file = fileBase & ".pdf"
                m_Draw.SavePdf(file, If(kind = OutputKind.Print, Copies, 1))
        End Select
        If s_Current Is Me Then s_Current = Nothing
        Return file
    End Function

    Private Shared Function Quote(ByVal s As String) As String
        Return """" & s.Replace("""", """""") & """"
    End Function
End Class

''' <summary>
''' The CoReports engine that ReportController hands to every layout editor; a creator set by the
''' editor chooses the layout variant to open.
''' </summary>
<ClassVersion("1.0.0")>
Public Class CoReports2Engine
    Inherits EngineCOReports

    Private m_Creator As Creator9Kumiai

    Public Sub SetCreator(ByVal creator As Creator9Kumiai)
        m_Creator = creator
    End Sub

    Protected Overrides Function LayoutName(ByVal layout As String) As String
        If m_Creator Is Nothing Then Return layout
        Return m_Creator.FormName(layout)
    End Function
End Class

''' <summary>
''' Chooses the health-insurance-society (kumiai) variant of a layout: "&lt;layout&gt;Kumiai" where
''' that layout file exists, else the layout itself.
''' </summary>
<ClassVersion("1.0.0")>
Public Class Creator9Kumiai
    Private ReadOnly m_Engine As EngineBase

    Public Sub New(ByVal engine As EngineBase)
        m_Engine = engine
    End Sub

    Public Function FormName(ByVal layout As String) As String
        Dim kumiai As String = layout & "Kumiai"
        For Each ext As String In {".crf", ".crp"}
            If File.Exists(Path.Combine(If(m_Engine.LayoutFolder, String.Empty), kumiai & ext)) Then Return kumiai
        Next
        Return layout
    End Function
End Class

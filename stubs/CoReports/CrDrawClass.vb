' Stand-in for CoReports (the COM form-layout report designer/printer, interop assembly
' CoReportsU): CrDrawClass opens a form layout, lets the caller fill its named objects on
' layers, and prints or saves the pages. The layout files (.crp/.crf) are not in this checkout
' and their format is the vendor's, so a page here is the list of the objects the caller filled,
' plainly laid out in the order they were set; PDF output is handed to PDFsharp.
Option Strict On

Imports System.IO
Imports System.Text
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace CoReportsU

    ''' <summary>Paper settings of the layout being filled (PaperSize uses the Windows paper codes:
    ''' 8 = A3, 9 = A4, 11 = A5, 13 = B5).</summary>
    Public Class CrPrinter
        Public Property PaperSize() As Integer = 9
        Public Property PrintScale() As Integer = 100
        ''' <summary>1 = portrait, 2 = landscape.</summary>
        Public Property Orientation() As Integer = 1
    End Class

    ''' <summary>A named object of a layout: a text field, or a mark shown or hidden.</summary>
    Public Class CrObject
        Public Property Name() As String
        Public Property Text() As String
        Public Property Visible() As Boolean = True
        ''' <summary>0 = left, 1 = centre, 2 = right.</summary>
        Public Property HAlign() As Integer
        ''' <summary>True once the caller set Text or Visible (objects never touched are not drawn).</summary>
        Public Property Touched() As Boolean
    End Class

    ''' <summary>One filled page.</summary>
    Public Class CrPage
        Public Property FormName() As String
        Public Property Layers() As String = String.Empty
        Public Property PaperSize() As Integer
        Public Property PrintScale() As Integer
        Public Property Orientation() As Integer
        Public ReadOnly Property Objects() As New List(Of CrObject)

        ''' <summary>The text of the named object, or Nothing when the caller set none.</summary>
        Public Function GetText(ByVal name As String) As String
            Dim o As CrObject = Objects.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            Return If(o Is Nothing, Nothing, o.Text)
        End Function
    End Class

    Public Class CrDrawClass

        Private ReadOnly m_Pages As New List(Of CrPage)
        Private m_Current As CrPage
        Private ReadOnly m_Index As New Dictionary(Of String, CrObject)(StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property Printer() As New CrPrinter

        Public ReadOnly Property Pages() As IList(Of CrPage)
            Get
                Return m_Pages
            End Get
        End Property

        ''' <summary>Starts a page of the named layout (a path or a name; the file need not exist).</summary>
        Public Sub FormOpen(ByVal layout As String)
            If m_Current IsNot Nothing Then FormClose()
            m_Current = New CrPage With {.FormName = Path.GetFileNameWithoutExtension(layout)}
            m_Index.Clear()
        End Sub

        ''' <summary>The layers (comma separated) that are printed on this page.</summary>
        Public Sub LayerSet(ByVal layers As String)
            CurrentPage().Layers = layers
        End Sub

        ''' <summary>The named object of the open page.</summary>
        Public ReadOnly Property Item(ByVal name As String) As CrObject
            Get
                Dim o As CrObject = Nothing
                If Not m_Index.TryGetValue(name, o) Then
                    o = New CrObject With {.Name = name}
                    m_Index(name) = o
                    CurrentPage().Objects.Add(o)
                End If
                Return o
            End Get
        End Property

        ''' <summary>Ends the page; it keeps the paper settings in force now.</summary>
        Public Sub FormClose()
            If m_Current Is Nothing Then Return
            m_Current.PaperSize = Printer.PaperSize
            m_Current.PrintScale = Printer.PrintScale
            m_Current.Orientation = Printer.Orientation
            m_Pages.Add(m_Current)
            m_Current = Nothing
            m_Index.Clear()
        End Sub

        Private Function CurrentPage() As CrPage
            If m_Current Is Nothing Then Throw New InvalidOperationException("FormOpen has not been called.")
            Return m_Current
        End Function

        ''' <summary>Lines of one page as printed: "name<TAB>text" for each object filled and visible.</summary>
        Public Shared Function PageLines(ByVal page As CrPage) As List(Of String)
            Dim lines As New List(Of String)
            For Each o As CrObject In page.Objects
                If Not o.Touched OrElse Not o.Visible Then Continue For
                lines.Add(o.Name & vbTab & If(o.Text Is Nothing, "●", o.Text))
            Next
            Return lines
        End Function

        ''' <summary>Writes every page as text: a header line per page, then one line per object.</summary>
        Public Sub SaveText(ByVal fileName As String)
            Dim sb As New StringBuilder()
            For i As Integer = 0 To m_Pages.Count - 1
                sb.AppendLine(String.Format("=== {0} ({1}/{2}) [{3}]", m_Pages(i).FormName, i + 1, m_Pages.Count, m_Pages(i).Layers))
                For Each l As String In PageLines(m_Pages(i))
                    sb.AppendLine(l)
                Next
            Next
            File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>Writes every page to a PDF file (a page whose objects do not fit runs on to further
        ''' sheets), the whole set as many times as copies says.</summary>
        Public Sub SavePdf(ByVal fileName As String, Optional ByVal copies As Integer = 1)
            CjkFontResolver.Register()
            Using doc As New PdfDocument()
                doc.Info.Title = If(m_Pages.Count > 0, m_Pages(0).FormName, "report")
                Dim font As New XFont(CjkFontResolver.FamilyName, 8)
                Dim head As New XFont(CjkFontResolver.FamilyName, 10)
                If m_Pages.Count = 0 Then doc.AddPage()
                For k As Integer = 1 To Math.Max(1, copies)
                For i As Integer = 0 To m_Pages.Count - 1
                    Dim p As CrPage = m_Pages(i)
                    Dim lines As List(Of String) = PageLines(p)
                    Dim n As Integer = 0
                    Do
                        Dim pg As PdfPage = doc.AddPage()
                        pg.Size = PaperOf(p.PaperSize)
                        pg.Orientation = If(p.Orientation = 2, PdfSharp.PageOrientation.Landscape, PdfSharp.PageOrientation.Portrait)
                        Using g As XGraphics = XGraphics.FromPdfPage(pg)
                            Dim y As Double = 40
                            g.DrawString(String.Format("{0}  {1}/{2}", p.FormName, i + 1, m_Pages.Count), head, XBrushes.Black, New XPoint(40, y))
                            y += 18
                            Dim colW As Double = (pg.Width.Point - 80) / 2
                            Do While n < lines.Count AndAlso y < pg.Height.Point - 40
                                Dim cells As String() = lines(n).Split(ControlChars.Tab)
                                g.DrawString(cells(0), font, XBrushes.DimGray, New XPoint(40, y))
                                g.DrawString(cells(1).Replace(vbCrLf, " ").Replace(vbLf, " "), font, XBrushes.Black, New XPoint(40 + colW, y))
                                y += 11
                                n += 1
                            Loop
                        End Using
                    Loop While n < lines.Count
                Next
                Next
                doc.Save(fileName)
            End Using
        End Sub

        Private Shared Function PaperOf(ByVal code As Integer) As PdfSharp.PageSize
            Select Case code
                Case 8 : Return PdfSharp.PageSize.A3
                Case 11 : Return PdfSharp.PageSize.A5
                Case 13 : Return PdfSharp.PageSize.B5
                Case Else : Return PdfSharp.PageSize.A4
            End Select
        End Function
    End Class

    ''' <summary>Gives PDFsharp a TrueType font with Japanese glyphs from the machine's font folders
    ''' (IPA Gothic, else DejaVu Sans).</summary>
    Friend Class CjkFontResolver
        Implements IFontResolver

        Public Const FamilyName As String = "ReportGothic"
        Private Shared s_Registered As Boolean
        Private Shared s_File As String

        Public Shared Sub Register()
            If s_Registered Then Return
            s_Registered = True
            Dim candidates As String() = {
                "/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf",
                "/usr/share/fonts/truetype/fonts-japanese-gothic.ttf",
                "/usr/share/fonts/truetype/ipafont-gothic/ipag.ttf",
                "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf",
                Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "msgothic.ttc")}
            For Each f As String In candidates
                If File.Exists(f) Then s_File = f : Exit For
            Next
            If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New CjkFontResolver()
        End Sub

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Return New FontResolverInfo(FamilyName)
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            If s_File Is Nothing Then Throw New FileNotFoundException("No TrueType font for the report was found.")
            Return File.ReadAllBytes(s_File)
        End Function
    End Class

End Namespace

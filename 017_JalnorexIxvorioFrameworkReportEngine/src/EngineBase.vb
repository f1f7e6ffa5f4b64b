''' <summary>
''' The report engine an editor fills: it opens a form layout, sets the named objects of the page
''' (Text, Visible, TextHAlign) on the layers chosen, and closes the page; ReportController then
''' puts the pages out (Output).
''' </summary>
<ClassVersion("1.0.0")>
Public MustInherit Class EngineBase

    ''' <summary>The folder of the layout files (CoReports forms, Excel templates).</summary>
    Public Property LayoutFolder() As String = String.Empty

    ''' <summary>The copies a print puts out.</summary>
    Public Property Copies() As Integer = 1

    ''' <summary>The print position correction (mm) PositionSetting hands over for the pages that follow.</summary>
    Public Property OffsetX() As Decimal
    Public Property OffsetY() As Decimal

    ''' <summary>Opens a page of the named layout. newPage False continues on the page already open.</summary>
    Public MustOverride Sub FormOpen(ByVal layout As String, Optional ByVal newPage As Boolean = True)

    ''' <summary>The layers printed on this page, comma separated ("DATA,LABEL,WAKU").</summary>
    Public MustOverride Sub LayerSet(ByVal layers As String)

    ''' <summary>Sets the text of a named object (Nothing and DBNull give an empty text).</summary>
    Public MustOverride Sub Text(ByVal field As String, ByVal value As Object)

    ''' <summary>Shows or hides a named object.</summary>
    Public MustOverride Sub Visible(ByVal field As String, ByVal isVisible As Boolean)

    ''' <summary>The horizontal alignment of a text object.</summary>
    Public MustOverride Sub TextHAlign(ByVal field As String, ByVal align As HAlign)

    ''' <summary>Chooses the sheet to fill (books with several sheets).</summary>
    Public Overridable Sub Sheet(ByVal name As String)
    End Sub

    ''' <summary>Closes the page.</summary>
    Public MustOverride Sub FormClose()

    ''' <summary>Writes what was filled as the output kind asks, under fileBase (path without extension); returns the file written.</summary>
    Public MustOverride Function Output(ByVal kind As OutputKind, ByVal fileBase As String) As String

    ''' <summary>The text a value is printed as.</summary>
    Protected Shared Function ToText(ByVal value As Object) As String
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return String.Empty
        Return value.ToString()
    End Function

    ''' <summary>The layout file of the name (the first of the extensions that exists), Nothing if none.</summary>
    Protected Function FindLayout(ByVal layout As String, ParamArray extensions As String()) As String
        If String.IsNullOrEmpty(layout) Then Return Nothing
        For Each ext As String In extensions
            Dim f As String = Path.Combine(If(LayoutFolder, String.Empty), layout & ext)
            If File.Exists(f) Then Return f
        Next
        Return Nothing
    End Function
End Class

''' <summary>The five outputs every OutputSyurui comes down to.</summary>
Public Enum OutputKind
    Preview
    Print
    Pdf
    Excel
    Csv
End Enum

' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle), which cannot be had here: cell
' positions and ranges, sort and border settings, the layout data classes and the event arguments.

Namespace GrapeCity.Win.ElTabelle

    ''' <summary>A cell address: column and row, both from 0.</summary>
    <Serializable>
    Public Class Position
        Public Sub New()
        End Sub
        Public Sub New(ByVal column As Integer, ByVal row As Integer)
            Me.Column = column
            Me.Row = row
        End Sub
        Public Property Column As Integer
        Public Property Row As Integer
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim p As Position = TryCast(obj, Position)
            Return p IsNot Nothing AndAlso p.Column = Column AndAlso p.Row = Row
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return (Column * 397) Xor Row
        End Function
        Public Overrides Function ToString() As String
            Return String.Format("({0}, {1})", Column, Row)
        End Function
    End Class

    ''' <summary>A block of cells from (LeftColumn, TopRow) to (RightColumn, BottomRow).</summary>
    <Serializable>
    Public Class Range
        Public Sub New()
        End Sub
        Public Sub New(ByVal leftColumn As Integer, ByVal topRow As Integer, ByVal rightColumn As Integer, ByVal bottomRow As Integer)
            Me.New(leftColumn, topRow, rightColumn, bottomRow, RangeStyle.Cells)
        End Sub
        Public Sub New(ByVal leftColumn As Integer, ByVal topRow As Integer, ByVal rightColumn As Integer, ByVal bottomRow As Integer, ByVal style As RangeStyle)
            Me.LeftColumn = Math.Min(leftColumn, rightColumn)
            Me.RightColumn = Math.Max(leftColumn, rightColumn)
            Me.TopRow = Math.Min(topRow, bottomRow)
            Me.BottomRow = Math.Max(topRow, bottomRow)
            Me.RangeStyle = style
        End Sub
        Public Property LeftColumn As Integer
        Public Property TopRow As Integer
        Public Property RightColumn As Integer
        Public Property BottomRow As Integer
        Public Property RangeStyle As RangeStyle
        Public Function Contains(ByVal column As Integer, ByVal row As Integer) As Boolean
            Return column >= LeftColumn AndAlso column <= RightColumn AndAlso row >= TopRow AndAlso row <= BottomRow
        End Function
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim r As Range = TryCast(obj, Range)
            Return r IsNot Nothing AndAlso r.LeftColumn = LeftColumn AndAlso r.TopRow = TopRow AndAlso r.RightColumn = RightColumn AndAlso r.BottomRow = BottomRow
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return LeftColumn Xor (TopRow << 8) Xor (RightColumn << 16) Xor (BottomRow << 24)
        End Function
    End Class

    ''' <summary>A cell of a multi-row sheet: record (MRow), column and row inside the record.</summary>
    <Serializable>
    Public Class MPosition
        Public Sub New()
        End Sub
        Public Sub New(ByVal mRow As Integer, ByVal column As Integer, ByVal row As Integer)
            Me.MRow = mRow
            Me.Column = column
            Me.Row = row
        End Sub
        Public Property MRow As Integer
        Public Property Column As Integer
        Public Property Row As Integer
    End Class

    <Serializable>
    Public Class MRange
        Public Sub New()
        End Sub
        Public Sub New(ByVal first As MPosition, ByVal last As MPosition)
            Me.First = first
            Me.Last = last
        End Sub
        Public Property First As MPosition
        Public Property Last As MPosition
        Public ReadOnly Property TopMRow As Integer
            Get
                Return Math.Min(First.MRow, Last.MRow)
            End Get
        End Property
        Public ReadOnly Property BottomMRow As Integer
            Get
                Return Math.Max(First.MRow, Last.MRow)
            End Get
        End Property
    End Class

    Public Class SortItem
        Public Sub New(ByVal column As Integer, ByVal caseSensitive As Boolean, ByVal order As SortOrder)
            Me.Column = column
            Me.CaseSensitive = caseSensitive
            Me.Order = order
        End Sub
        Public Property Column As Integer
        Public Property CaseSensitive As Boolean
        Public Property Order As SortOrder
    End Class

    Public Class BorderLine
        Public Sub New()
            Color = Color.Black
            LineStyle = BorderLineStyle.Thin
        End Sub
        Public Sub New(ByVal color As Color, ByVal lineStyle As BorderLineStyle)
            Me.Color = color
            Me.LineStyle = lineStyle
        End Sub
        Public Property Color As Color
        Public Property LineStyle As BorderLineStyle
    End Class

    ''' <summary>A sheet's layout as a form's resources carry it: the size, and settings of single
    ''' columns and cells. A form's .resx holds it as text, a line a sheet, column or cell, read by
    ''' its type converter:
    ''' <code>
    ''' MaxColumns=6; MaxRows=15
    ''' Column 0: Caption=番号; Values=31|32|33
    ''' Column 2-3: Hidden
    ''' Cell 16,1: Editor=Combo; Items=|該当|非該当
    ''' </code>
    ''' Keys of a column or cell: Caption, Width, Hidden, Values (the cells of a column from row 0),
    ''' and Editor (Text, Number, Date, Combo, Button, Label) with MaxLength, MinValue, MaxValue,
    ''' Format, Items (texts divided by |), Editable and Text.</summary>
    <Serializable, TypeConverter(GetType(SheetDataConverter))>
    Public Class SheetData
        Public Property MaxColumns As Integer = -1
        Public Property MaxRows As Integer = -1
        Public Property ColumnWidths As Integer()
        Public Property ColumnCaptions As String()
        ''' <summary>Settings of columns and cells, in the order of the text.</summary>
        Public ReadOnly Property Items As New List(Of SheetDataItem)

        Public Shared Function Parse(ByVal text As String) As SheetData
            Dim d As New SheetData()
            For Each raw As String In text.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Dim line As String = raw.Trim()
                Dim target As String = ""
                Dim colon As Integer = line.IndexOf(":"c)
                If colon > 0 AndAlso (line.StartsWith("Column ") OrElse line.StartsWith("Cell ")) Then
                    target = line.Substring(0, colon)
                    line = line.Substring(colon + 1)
                End If
                Dim settings As New Dictionary(Of String, String)
                For Each part As String In line.Split(";"c)
                    Dim kv As String() = part.Split({"="c}, 2)
                    If kv(0).Trim().Length > 0 Then settings(kv(0).Trim()) = If(kv.Length > 1, kv(1).Trim(), "True")
                Next
                If target.StartsWith("Column ") Then
                    Dim span As String() = target.Substring(7).Split("-"c)
                    For c As Integer = CInt(span(0)) To CInt(span(span.Length - 1))
                        d.Items.Add(New SheetDataItem(c, -1, settings))
                    Next
                ElseIf target.StartsWith("Cell ") Then
                    Dim at As String() = target.Substring(5).Split(","c)
                    d.Items.Add(New SheetDataItem(CInt(at(0)), CInt(at(1)), settings))
                Else
                    If settings.ContainsKey("MaxColumns") Then d.MaxColumns = CInt(settings("MaxColumns"))
                    If settings.ContainsKey("MaxRows") Then d.MaxRows = CInt(settings("MaxRows"))
                End If
            Next
            Return d
        End Function
    End Class

    ''' <summary>The settings of one column (Row -1) or cell of a SheetData.</summary>
    <Serializable>
    Public Class SheetDataItem
        Public Sub New(ByVal column As Integer, ByVal row As Integer, ByVal settings As Dictionary(Of String, String))
            Me.Column = column
            Me.Row = row
            Me.Settings = settings
        End Sub
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Settings As Dictionary(Of String, String)

        ''' <summary>The editor that the settings name, or Nothing.</summary>
        Public Function MakeEditor() As Editors.GridEditor
            Dim s As Dictionary(Of String, String) = Settings
            Dim name As String = Nothing
            If Not s.TryGetValue("Editor", name) Then Return Nothing
            Select Case name
                Case "Text"
                    Return New Editors.TextEditor() With {.MaxLength = If(s.ContainsKey("MaxLength"), CInt(s("MaxLength")), 0)}
                Case "Number"
                    Dim n As New Editors.NumberEditor()
                    If s.ContainsKey("MinValue") Then n.MinValue = CDec(s("MinValue"))
                    If s.ContainsKey("MaxValue") Then n.MaxValue = CDec(s("MaxValue"))
                    If s.ContainsKey("Format") Then n.DisplayFormat = New Editors.NumberFormat(s("Format"), "", "", "-", "", "", "")
                    Return n
                Case "Date"
                    Return New Editors.DateEditor()
                Case "Combo"
                    Dim c As New Editors.ComboBoxEditor() With {.Editable = s.ContainsKey("Editable") AndAlso CBool(s("Editable"))}
                    If s.ContainsKey("Items") Then c.Items.AddRange(s("Items").Split("|"c))
                    Return c
                Case "Button"
                    Return New Editors.ButtonEditor() With {.Text = If(s.ContainsKey("Text"), s("Text"), "")}
                Case "Label"
                    Return New Editors.LabelEditor() With {.Text = If(s.ContainsKey("Text"), s("Text"), "")}
            End Select
            Throw New FormatException("no sheet editor " & name)
        End Function
    End Class

    ''' <summary>Reads a SheetData from its text (see SheetData).</summary>
    Public Class SheetDataConverter
        Inherits TypeConverter
        Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal sourceType As Type) As Boolean
            Return sourceType Is GetType(String) OrElse MyBase.CanConvertFrom(context, sourceType)
        End Function
        Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As Globalization.CultureInfo, ByVal value As Object) As Object
            If TypeOf value Is String Then Return SheetData.Parse(DirectCast(value, String))
            Return MyBase.ConvertFrom(context, culture, value)
        End Function
    End Class

    ''' <summary>The record template of a multi-row sheet (columns and rows of one record).</summary>
    <Serializable>
    Public Class TemplateData
        Public Property Columns As Integer = -1
        Public Property Rows As Integer = -1
        Public Property ColumnWidths As Integer()
    End Class

    ''' <summary>Tool tips of single cells, by position.</summary>
    <Serializable>
    Public Class ToolTipCellCollection
        Inherits Dictionary(Of String, String)
        Public Sub New()
        End Sub
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class

    ''' <summary>Tool tips of blocks of cells.</summary>
    <Serializable>
    Public Class ToolTipIslandCollection
        Inherits List(Of KeyValuePair(Of Range, String))
    End Class

    ' ---- event arguments ----

    Public Class CellNotifyEventArgs
        Inherits EventArgs
        Public Sub New(ByVal sender As Object, ByVal name As CellNotifyEvents, ByVal position As Object)
            Me.Source = sender
            Me.Name = name
            Me.Position = TryCast(position, Position)
        End Sub
        Public ReadOnly Property Source As Object
        Public ReadOnly Property Name As CellNotifyEvents
        Public ReadOnly Property Position As Position
    End Class

    ''' <summary>Raised before the active cell moves; Cancel keeps it, a new NewPosition redirects it.</summary>
    Public Class LeaveCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal position As Position, ByVal newPosition As Position)
            Me.Position = position
            Me.NewPosition = newPosition
        End Sub
        Public ReadOnly Property Position As Position
        Public Property NewPosition As Position
    End Class

    Public Class EnteringCellEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal newPosition As Position)
            Me.NewPosition = newPosition
        End Sub
        Public ReadOnly Property NewPosition As Position
    End Class

    Public Class ValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal range As Range)
            Me.Range = range
            Me.Position = New Position(range.LeftColumn, range.TopRow)
        End Sub
        Public ReadOnly Property Position As Position
        Public ReadOnly Property Range As Range
    End Class

    Public Class EnterEditEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal position As Position)
            Me.Position = position
        End Sub
        Public ReadOnly Property Position As Position
    End Class

    Public Class LeaveEditEventArgs
        Inherits EventArgs
        Public Sub New(ByVal position As Position, ByVal canceled As Boolean)
            Me.Position = position
            Me.Canceled = canceled
        End Sub
        Public ReadOnly Property Position As Position
        Public ReadOnly Property Canceled As Boolean
    End Class

    Public Class DragDropBlockEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal source As Range, ByVal destination As Position)
            Me.Source = source
            Me.Destination = destination
        End Sub
        Public ReadOnly Property Source As Range
        Public ReadOnly Property Destination As Position
    End Class

    Public Class SelectionSizeChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal range As Range)
            Me.Range = range
        End Sub
        Public ReadOnly Property Range As Range
    End Class

    Public Class MClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal position As MPosition)
            Me.Position = position
        End Sub
        Public ReadOnly Property Position As MPosition
    End Class

    Public Class MEnterEditEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal position As MPosition)
            Me.Position = position
        End Sub
        Public ReadOnly Property Position As MPosition
    End Class

    Public Class ResultStringEventArgs
        Inherits EventArgs
        Public Sub New(ByVal readString As String)
            Me.ReadString = readString
        End Sub
        Public ReadOnly Property ReadString As String
    End Class

    Public Delegate Sub CellNotifyEventHandler(ByVal sender As Object, ByVal e As CellNotifyEventArgs)
    Public Delegate Sub LeaveCellEventHandler(ByVal sender As Object, ByVal e As LeaveCellEventArgs)
    Public Delegate Sub EnteringCellEventHandler(ByVal sender As Object, ByVal e As EnteringCellEventArgs)
    Public Delegate Sub ValueChangedEventHandler(ByVal sender As Object, ByVal e As ValueChangedEventArgs)
    Public Delegate Sub EnterEditEventHandler(ByVal sender As Object, ByVal e As EnterEditEventArgs)
    Public Delegate Sub LeaveEditEventHandler(ByVal sender As Object, ByVal e As LeaveEditEventArgs)
    Public Delegate Sub DragDropBlockEventHandler(ByVal sender As Object, ByVal e As DragDropBlockEventArgs)
    Public Delegate Sub SelectionSizeChangedEventHandler(ByVal sender As Object, ByVal e As SelectionSizeChangedEventArgs)
    Public Delegate Sub MClickEventHandler(ByVal sender As Object, ByVal e As MClickEventArgs)
    Public Delegate Sub MEnterEditEventHandler(ByVal sender As Object, ByVal e As MEnterEditEventArgs)
    Public Delegate Sub ResultStringEventHandler(ByVal sender As Object, ByVal e As ResultStringEventArgs)

    ''' <summary>Reports the reading of text converted by the IME. No IME composition reaches the
    ''' program on this system, so ResultString is not raised here.</summary>
    Public Class ImeHandler
        Public Event ResultString As ResultStringEventHandler
        Protected Overridable Sub OnResultString(ByVal e As ResultStringEventArgs)
            RaiseEvent ResultString(Me, e)
        End Sub
    End Class

End Namespace

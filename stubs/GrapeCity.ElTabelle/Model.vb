' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle), which cannot be had here: the cell,
' column, row and header objects of a sheet. A cell's look and rules fall back to its column and
' row, and its editor to the column's editor and then to a text editor.

Imports GrapeCity.Win.ElTabelle.Editors

Namespace GrapeCity.Win.ElTabelle

    ''' <summary>
    ''' Each setter reports back to its owning Sheet, which must be set at construction: value,
    ''' colour and editor changes call InvalidateCell or Invalidate, and width, height and
    ''' visibility changes call LayoutChanged. Values are kept converted through the serving
    ''' editor's ToCellValue, and reads go through the sheet's ListEditValue. Column, row and header
    ''' collections create entries on first index, so asking for index 5 of an empty collection
    ''' fills indexes 0 to 5. Header cells share one dictionary keyed by header line in the high 32
    ''' bits and index in the low 32, and Shift rebuilds those keys after an insert.
    ''' </summary>
    Public Class Cell
        Private ReadOnly m_sheet As Sheet
        Private m_value As Object
        Private m_editor As GridEditor

        Friend Sub New(ByVal sheet As Sheet, ByVal column As Integer, ByVal row As Integer)
            m_sheet = sheet
            Me.Column = column
            Me.Row = row
        End Sub

        Public Property Column As Integer
        Public Property Row As Integer

        Public ReadOnly Property Position As Position
            Get
                Return New Position(Column, Row)
            End Get
        End Property

        ''' <summary>The editor that serves this cell (its own, its column's, or a text editor).</summary>
        Public Property Editor As GridEditor
            Get
                If m_editor IsNot Nothing Then Return m_editor
                If Column < 0 Then Return m_sheet.DefaultEditor ' a cell left of the first column, which no column serves
                Return m_sheet.Columns(Column).EffectiveEditor
            End Get
            Set(ByVal value As GridEditor)
                m_editor = value
                If m_value IsNot Nothing AndAlso value IsNot Nothing Then m_value = value.ToCellValue(m_value)
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        Friend ReadOnly Property OwnEditor As GridEditor
            Get
                Return m_editor
            End Get
        End Property

        ''' <summary>The value in the type of the cell's editor (Decimal for numbers, Date for dates);
        ''' while a list edits the cell, the item chosen in it.</summary>
        Public Property Value As Object
            Get
                Return m_sheet.ListEditValue(Me, m_value)
            End Get
            Set(ByVal value As Object)
                m_value = Editor.ToCellValue(value)
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        ''' <summary>The value as the cell shows it; setting it reads the text with the cell's editor.</summary>
        Public Property Text As String
            Get
                Return Editor.FormatValue(Value)
            End Get
            Set(ByVal value As String)
                Dim v As Object = Nothing
                If Editor.TryParse(value, v) Then
                    m_value = v
                Else
                    m_value = Editor.ToCellValue(value)
                End If
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        Private m_backColor As Color = Color.Empty
        Private m_foreColor As Color = Color.Empty
        Private m_enabled As Boolean = True
        Private m_lock As Boolean
        Private m_canActivate As Boolean = True

        Public Property BackColor As Color
            Get
                Return m_backColor
            End Get
            Set(ByVal value As Color)
                m_backColor = value
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return m_foreColor
            End Get
            Set(ByVal value As Color)
                m_foreColor = value
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                m_sheet.InvalidateCell(Column, Row)
            End Set
        End Property

        ''' <summary>A locked cell can be made active but not edited.</summary>
        Public Property Lock As Boolean
            Get
                Return m_lock
            End Get
            Set(ByVal value As Boolean)
                m_lock = value
            End Set
        End Property

        Public Property CanActivate As Boolean
            Get
                Return m_canActivate
            End Get
            Set(ByVal value As Boolean)
                m_canActivate = value
            End Set
        End Property

        Public Property AlignHorizontal As AlignHorizontal = AlignHorizontal.Unknown
        Public Property BottomBorder As BorderLine

        ''' <summary>True when the cell, its column and its row all let it be edited.</summary>
        Public ReadOnly Property IsEditable As Boolean
            Get
                Return IsActivatable AndAlso Not m_lock AndAlso Not m_sheet.Columns(Column).Lock AndAlso Not Editor.ReadOnly AndAlso Not TypeOf Editor Is LabelEditor
            End Get
        End Property

        Friend ReadOnly Property IsActivatable As Boolean
            Get
                Dim c As Column = m_sheet.Columns(Column)
                Dim r As Row = m_sheet.Rows(Row)
                Return m_enabled AndAlso m_canActivate AndAlso c.Enabled AndAlso c.CanActivate AndAlso Not c.Hidden AndAlso r.Enabled
            End Get
        End Property

        Friend ReadOnly Property EffectiveBackColor As Color
            Get
                If Not m_backColor.IsEmpty Then Return Color.FromArgb(255, m_backColor) ' a sheet draws a cell's colour without its alpha
                If Not m_sheet.Rows(Row).BackColor.IsEmpty Then Return m_sheet.Rows(Row).BackColor
                If Not m_sheet.Columns(Column).BackColor.IsEmpty Then Return m_sheet.Columns(Column).BackColor
                If Not (m_enabled AndAlso m_sheet.Columns(Column).Enabled AndAlso m_sheet.Rows(Row).Enabled) AndAlso Not m_sheet.DisabledBackColor.IsEmpty Then Return m_sheet.DisabledBackColor
                Return SystemColors.Window
            End Get
        End Property

        ''' <summary>Copies value (and look) to another cell.</summary>
        Friend Sub CopyTo(ByVal target As Cell, ByVal mode As DataTransferMode)
            If mode <> DataTransferMode.Format Then
                If m_editor IsNot Nothing Then target.m_editor = m_editor
                target.m_value = If(m_value Is Nothing, Nothing, target.Editor.ToCellValue(m_value))
            End If
            If mode <> DataTransferMode.ValueOnly Then
                target.m_backColor = m_backColor
                target.m_foreColor = m_foreColor
                target.m_enabled = m_enabled
                target.m_lock = m_lock
                target.m_canActivate = m_canActivate
                target.AlignHorizontal = AlignHorizontal
                target.BottomBorder = BottomBorder
                If mode = DataTransferMode.Format AndAlso m_editor IsNot Nothing Then target.m_editor = m_editor
            End If
        End Sub

        Friend Sub ClearValue()
            m_value = Nothing
        End Sub

        Friend Sub ClearStyle()
            m_backColor = Color.Empty
            m_foreColor = Color.Empty
        End Sub
    End Class

    Public Class Column
        Private ReadOnly m_sheet As Sheet
        Private m_width As Integer = 64
        Private m_hidden As Boolean
        Private m_editor As GridEditor

        Friend Sub New(ByVal sheet As Sheet, ByVal index As Integer)
            m_sheet = sheet
            Me.Index = index
        End Sub

        Public ReadOnly Property Index As Integer

        Public Property Width As Integer
            Get
                Return m_width
            End Get
            Set(ByVal value As Integer)
                m_width = Math.Max(0, value)
                m_sheet.LayoutChanged()
            End Set
        End Property

        Public Property Hidden As Boolean
            Get
                Return m_hidden
            End Get
            Set(ByVal value As Boolean)
                m_hidden = value
                m_sheet.LayoutChanged()
            End Set
        End Property

        Public Property Editor As GridEditor
            Get
                Return m_editor
            End Get
            Set(ByVal value As GridEditor)
                m_editor = value
                m_sheet.Invalidate()
            End Set
        End Property

        Friend ReadOnly Property EffectiveEditor As GridEditor
            Get
                Return If(m_editor, m_sheet.DefaultEditor)
            End Get
        End Property

        Public Property Enabled As Boolean = True
        Public Property CanActivate As Boolean = True
        Public Property Lock As Boolean
        Public Property BackColor As Color = Color.Empty

        ''' <summary>Clears the column's cells.</summary>
        Public Sub Clear(ByVal mode As DataTransferMode)
            m_sheet.Clear(New Range(Index, 0, Index, Math.Max(0, m_sheet.MaxRows - 1)), mode)
        End Sub
    End Class

    Public Class Row
        Private ReadOnly m_sheet As Sheet
        Private m_height As Integer = 18

        Friend Sub New(ByVal sheet As Sheet, ByVal index As Integer, ByVal height As Integer)
            m_sheet = sheet
            Me.Index = index
            m_height = height
        End Sub

        Public Property Index As Integer

        Public Property Height As Integer
            Get
                Return m_height
            End Get
            Set(ByVal value As Integer)
                m_height = Math.Max(0, value)
                m_sheet.LayoutChanged()
            End Set
        End Property

        Public Property Enabled As Boolean = True
        Public Property BackColor As Color = Color.Empty

        ''' <summary>The text of the row's cell in a column.</summary>
        Public Function TextBlock(ByVal column As Integer) As String
            Return m_sheet.Cell(column, Index).Text
        End Function
    End Class

    Public Class ColumnCollection
        Implements IEnumerable(Of Column)
        Private ReadOnly m_sheet As Sheet
        Private ReadOnly m_list As New List(Of Column)
        Friend Sub New(ByVal sheet As Sheet)
            m_sheet = sheet
        End Sub
        ''' <summary>A column; columns past the last one are made when first asked for.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                While m_list.Count <= index
                    m_list.Add(New Column(m_sheet, m_list.Count))
                End While
                Return m_list(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_sheet.MaxColumns
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of Column) Implements IEnumerable(Of Column).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowCollection
        Implements IEnumerable(Of Row)
        Private ReadOnly m_sheet As Sheet
        Friend ReadOnly List As New List(Of Row)
        Friend DefaultHeight As Integer = 18
        Friend Sub New(ByVal sheet As Sheet)
            m_sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                While List.Count <= index
                    List.Add(New Row(m_sheet, List.Count, DefaultHeight))
                End While
                Return List(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_sheet.MaxRows
            End Get
        End Property
        ''' <summary>Gives every row, also rows added later, this height.</summary>
        Public Sub SetAllRowsHeight(ByVal height As Integer)
            DefaultHeight = height
            For Each r As Row In List
                r.Height = height
            Next
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
            Return Enumerable.Range(0, Count).Select(Function(i) Item(i)).GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A header cell: its caption (or value).</summary>
    Public Class HeaderCell
        Public Property Caption As String
        Public Property Value As Object
            Get
                Return Caption
            End Get
            Set(ByVal value As Object)
                Caption = If(value Is Nothing, Nothing, value.ToString())
            End Set
        End Property
    End Class

    ''' <summary>One column of the row header: CaptionFormat "%1%" shows the row number from 1.</summary>
    Public Class HeaderColumn
        Public Property CaptionFormat As String = "%1%"
        Public Property Width As Integer = 40
    End Class

    ''' <summary>Column, row or corner header cells of a sheet, by (index, header line).</summary>
    Public Class HeaderCollection
        Private ReadOnly m_sheet As Sheet
        Private ReadOnly m_cells As New Dictionary(Of Long, HeaderCell)
        Private ReadOnly m_columns As New List(Of HeaderColumn)
        Friend Sub New(ByVal sheet As Sheet)
            m_sheet = sheet
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer, Optional ByVal line As Integer = 0) As HeaderCell
            Get
                Dim key As Long = (CLng(line) << 32) Or CLng(CUInt(index))
                Dim h As HeaderCell = Nothing
                If Not m_cells.TryGetValue(key, h) Then
                    h = New HeaderCell()
                    m_cells(key) = h
                End If
                Return h
            End Get
        End Property
        Friend Function Peek(ByVal index As Integer, ByVal line As Integer) As HeaderCell
            Dim h As HeaderCell = Nothing
            m_cells.TryGetValue((CLng(line) << 32) Or CLng(CUInt(index)), h)
            Return h
        End Function
        Public Function GetColumn(ByVal index As Integer) As HeaderColumn
            While m_columns.Count <= index
                m_columns.Add(New HeaderColumn())
            End While
            Return m_columns(index)
        End Function
        ''' <summary>Rows of the sheet that this header runs along.</summary>
        Public ReadOnly Property MaxRows As Integer
            Get
                Return m_sheet.MaxRows
            End Get
        End Property
        Public Property MaxColumns As Integer = 1
        Public Property MaxMHeaders As Integer = 1
        Public Property MaxMFooters As Integer = 0
        Friend Sub Shift(ByVal fromIndex As Integer, ByVal count As Integer)
            Dim moved As New Dictionary(Of Long, HeaderCell)
            For Each kv In m_cells
                Dim idx As Integer = CInt(kv.Key And &HFFFFFFFFL)
                Dim line As Long = kv.Key >> 32
                If idx >= fromIndex Then idx += count
                moved((line << 32) Or CLng(CUInt(idx))) = kv.Value
            Next
            m_cells.Clear()
            For Each kv In moved
                m_cells(kv.Key) = kv.Value
            Next
        End Sub
    End Class

    ''' <summary>Key to action bindings of a sheet.</summary>
    Public Class SheetShortcutCollection
        Private ReadOnly m_map As New Dictionary(Of Keys, KeyAction)
        Public Sub Add(ByVal key As Keys, ByVal action As KeyAction)
            m_map(key) = action
        End Sub
        Public Sub Remove(ByVal key As Keys)
            m_map.Remove(key)
        End Sub
        Public Function Contains(ByVal key As Keys) As Boolean
            Return m_map.ContainsKey(key)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return m_map.Count
            End Get
        End Property
        Friend Function TryGet(ByVal key As Keys, ByRef action As KeyAction) As Boolean
            Return m_map.TryGetValue(key, action)
        End Function
    End Class

End Namespace

' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle), which cannot be had here: Sheet, the
' spreadsheet grid, painted by itself on a Windows Forms Control. It holds cells with values, value
' types (through the cell editors), formats, locks and colours; a user moves between cells, selects
' blocks and edits a cell in a TextBox or ComboBox laid over it, and the sheet raises LeaveCell,
' EnteringCell, EnteredCell, EnterEdit, LeaveEdit, ValueChanged and CellNotify as ElTabelle does.
' Its layout comes from the form's resources (Data: the size, columns' captions, widths, hidden
' state, editors and values), the designer's MaxColumns/MaxRows and the code; a missing layout
' resource (Data = Nothing) leaves the sheet as it is.

Imports GrapeCity.Win.ElTabelle.Editors

Namespace GrapeCity.Win.ElTabelle

    Public Class Sheet
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_cells As New Dictionary(Of Long, Cell)
        Private ReadOnly m_columns As ColumnCollection
        Private ReadOnly m_rows As RowCollection
        Private ReadOnly m_columnHeaders As HeaderCollection
        Private ReadOnly m_rowHeaders As HeaderCollection
        Private ReadOnly m_cornerHeaders As HeaderCollection
        Private ReadOnly m_shortcuts As New SheetShortcutCollection()
        Private ReadOnly m_ime As New ImeHandler()
        Private ReadOnly m_defaultEditor As New GeneralEditor()
        Private m_maxRows As Integer = 10
        Private m_maxColumns As Integer = 5
        Private m_active As New Position(0, 0)
        Private m_anchor As New Position(0, 0)
        Private m_selection As New Range(0, 0, 0, 0)
        Private m_target As New Range(0, 0, 0, 0)
        Private m_top As Integer
        Private m_left As Integer
        Private m_redraw As Boolean = True
        Private m_initializing As Boolean
        Private m_editBox As TextBox
        Private m_editCombo As ComboBox
        Private m_editing As Boolean
        Private m_editPos As Position
        Private ReadOnly m_vScroll As New VScrollBar()
        Private ReadOnly m_hScroll As New HScrollBar()
        Private m_mouseSelecting As Boolean

        Public Event CellNotify As CellNotifyEventHandler
        Public Event DragDropBlock As DragDropBlockEventHandler
        Public Event EnterEdit As EnterEditEventHandler
        Public Event EnteredCell As EventHandler
        Public Event EnteringCell As EnteringCellEventHandler
        Public Event LeaveCell As LeaveCellEventHandler
        Public Event LeaveEdit As LeaveEditEventHandler
        Public Event SelectionSizeChanged As SelectionSizeChangedEventHandler
        Public Event ValueChanged As ValueChangedEventHandler

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.Selectable Or ControlStyles.ResizeRedraw, True)
            BackColor = SystemColors.Window
            ' the cells' text has the sheet's own colour, not that of the container it sits in
            ForeColor = SystemColors.WindowText
            m_columns = New ColumnCollection(Me)
            m_rows = New RowCollection(Me)
            m_columnHeaders = New HeaderCollection(Me)
            m_rowHeaders = New HeaderCollection(Me)
            m_cornerHeaders = New HeaderCollection(Me)
            m_defaultEditor.Owner = Me
            m_vScroll.Dock = DockStyle.Right
            m_hScroll.Dock = DockStyle.Bottom
            AddHandler m_vScroll.ValueChanged, Sub(s, e)
                                                   m_top = m_vScroll.Value
                                                   RepositionEditor()
                                                   Invalidate()
                                               End Sub
            AddHandler m_hScroll.ValueChanged, Sub(s, e)
                                                   m_left = m_hScroll.Value
                                                   RepositionEditor()
                                                   Invalidate()
                                               End Sub
            Controls.Add(m_vScroll)
            Controls.Add(m_hScroll)
            m_shortcuts.Add(Keys.Enter, Global.GrapeCity.Win.ElTabelle.KeyAction.NextCell)
            m_shortcuts.Add(Keys.Shift Or Keys.Enter, Global.GrapeCity.Win.ElTabelle.KeyAction.ShiftTab)
            m_shortcuts.Add(Keys.Tab, Global.GrapeCity.Win.ElTabelle.KeyAction.NextCell)
            m_shortcuts.Add(Keys.Shift Or Keys.Tab, Global.GrapeCity.Win.ElTabelle.KeyAction.ShiftTab)
            m_shortcuts.Add(Keys.Delete, Global.GrapeCity.Win.ElTabelle.KeyAction.DeleteCellValue)
            m_shortcuts.Add(Keys.Control Or Keys.A, Global.GrapeCity.Win.ElTabelle.KeyAction.SelectAll)
            UpdateScrollBars()
        End Sub

        ' ================= model =================

        Friend ReadOnly Property DefaultEditor As GridEditor
            Get
                Return m_defaultEditor
            End Get
        End Property

        Private Shared Function KeyOf(ByVal column As Integer, ByVal row As Integer) As Long
            Return (CLng(row) << 32) Or (CLng(column) And &HFFFFFFFFL)
        End Function

        ''' <summary>The cell at (column, row); a cell is made when first asked for.</summary>
        Default Public ReadOnly Property Item(ByVal column As Integer, ByVal row As Integer) As Cell
            Get
                Return Cell(column, row)
            End Get
        End Property

        Public Function Cell(ByVal column As Integer, ByVal row As Integer) As Cell
            Dim k As Long = KeyOf(column, row)
            Dim c As Cell = Nothing
            If Not m_cells.TryGetValue(k, c) Then
                c = New Cell(Me, column, row)
                m_cells(k) = c
            End If
            Return c
        End Function

        Public ReadOnly Property Cells(ByVal column As Integer, ByVal row As Integer) As Cell
            Get
                Return Cell(column, row)
            End Get
        End Property

        Public ReadOnly Property Columns As ColumnCollection
            Get
                Return m_columns
            End Get
        End Property

        Public ReadOnly Property Rows As RowCollection
            Get
                Return m_rows
            End Get
        End Property

        Public ReadOnly Property ColumnHeaders As HeaderCollection
            Get
                Return m_columnHeaders
            End Get
        End Property

        Public ReadOnly Property RowHeaders As HeaderCollection
            Get
                Return m_rowHeaders
            End Get
        End Property

        Public ReadOnly Property CornerHeaders As HeaderCollection
            Get
                Return m_cornerHeaders
            End Get
        End Property

        Public Property MaxRows As Integer
            Get
                Return m_maxRows
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                If value < m_maxRows Then
                    CommitEdit()
                    For Each k As Long In m_cells.Keys.Where(Function(x) (x >> 32) >= value).ToList()
                        m_cells.Remove(k)
                    Next
                End If
                m_maxRows = value
                If m_active.Row >= value Then m_active = New Position(m_active.Column, Math.Max(0, value - 1))
                LayoutChanged()
            End Set
        End Property

        Public Property MaxColumns As Integer
            Get
                Return m_maxColumns
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then value = 0
                If value < m_maxColumns Then
                    CommitEdit()
                    For Each k As Long In m_cells.Keys.Where(Function(x) CInt(x And &HFFFFFFFFL) >= value).ToList()
                        m_cells.Remove(k)
                    Next
                End If
                m_maxColumns = value
                If m_active.Column >= value Then m_active = New Position(Math.Max(0, value - 1), m_active.Row)
                LayoutChanged()
            End Set
        End Property

        Public Property FreezeColumns As Integer

        ''' <summary>The layout resource: the size, and the columns' and cells' settings. A missing
        ''' one (Nothing) leaves the sheet as it is.</summary>
        Public Property Data As SheetData
            Get
                Dim d As New SheetData() With {.MaxColumns = m_maxColumns, .MaxRows = m_maxRows}
                d.ColumnWidths = Enumerable.Range(0, m_maxColumns).Select(Function(i) m_columns(i).Width).ToArray()
                d.ColumnCaptions = Enumerable.Range(0, m_maxColumns).Select(Function(i) m_columnHeaders(i).Caption).ToArray()
                Return d
            End Get
            Set(ByVal value As SheetData)
                If value Is Nothing Then Return
                If value.MaxColumns >= 0 Then MaxColumns = value.MaxColumns
                If value.MaxRows >= 0 Then MaxRows = value.MaxRows
                If value.ColumnWidths IsNot Nothing Then
                    For i As Integer = 0 To value.ColumnWidths.Length - 1
                        m_columns(i).Width = value.ColumnWidths(i)
                    Next
                End If
                If value.ColumnCaptions IsNot Nothing Then
                    For i As Integer = 0 To value.ColumnCaptions.Length - 1
                        m_columnHeaders(i).Caption = value.ColumnCaptions(i)
                    Next
                End If
                For Each it As SheetDataItem In value.Items
                    Dim s As Dictionary(Of String, String) = it.Settings
                    Dim ed As GridEditor = it.MakeEditor()
                    If it.Row >= 0 Then
                        If ed IsNot Nothing Then Cell(it.Column, it.Row).Editor = ed
                        If s.ContainsKey("Value") Then Cell(it.Column, it.Row).Value = s("Value")
                        Continue For
                    End If
                    If ed IsNot Nothing Then m_columns(it.Column).Editor = ed
                    If s.ContainsKey("Caption") Then m_columnHeaders(it.Column).Caption = s("Caption")
                    If s.ContainsKey("Width") Then m_columns(it.Column).Width = CInt(s("Width"))
                    If s.ContainsKey("Hidden") Then m_columns(it.Column).Hidden = CBool(s("Hidden"))
                    If s.ContainsKey("Values") Then
                        Dim values As String() = s("Values").Split("|"c)
                        For r As Integer = 0 To values.Length - 1
                            Cell(it.Column, r).Value = values(r)
                        Next
                    End If
                Next
            End Set
        End Property

        Public ReadOnly Property Ime As ImeHandler
            Get
                Return m_ime
            End Get
        End Property

        Public ReadOnly Property ShortCuts As SheetShortcutCollection
            Get
                Return m_shortcuts
            End Get
        End Property

        Public Property CellsStyle As VisualStyle = VisualStyle.System
        Public Property ViewMode As ViewMode = ViewMode.Normal
        Public Property SelectableArea As SelectableArea = SelectableArea.CellArea
        Public Property SelectionType As SelectionType = SelectionType.SingleRange
        Public Property ExitOnArrows As Boolean
        Public Property DisabledBackColor As Color = Color.Empty
        Public Property GrayAreaColor As Color = SystemColors.ControlDark
        Public Property Modified As Boolean

        Public Property Redraw As Boolean
            Get
                Return m_redraw
            End Get
            Set(ByVal value As Boolean)
                m_redraw = value
                If value Then
                    UpdateScrollBars()
                    Invalidate()
                End If
            End Set
        End Property

        ' ================= positions =================

        Public Property ActivePosition As Position
            Get
                Return New Position(m_active.Column, m_active.Row)
            End Get
            Set(ByVal value As Position)
                If value Is Nothing Then Return
                CommitEdit()
                m_active = New Position(value.Column, value.Row)
                m_anchor = m_active
                SetSelection(New Range(value.Column, value.Row, value.Column, value.Row))
                EnsureVisible(m_active)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property ActiveCell As Cell
            Get
                Return Cell(m_active.Column, m_active.Row)
            End Get
        End Property

        ''' <summary>The first cell shown at the top left.</summary>
        Public Property TopLeft As Position
            Get
                Return New Position(m_left, m_top)
            End Get
            Set(ByVal value As Position)
                If value Is Nothing Then Return
                m_left = Math.Max(0, value.Column)
                m_top = Math.Max(0, value.Row)
                UpdateScrollBars()
                RepositionEditor()
                Invalidate()
            End Set
        End Property

        ''' <summary>The cells that CellEditor, CellBackColor and CellAlignHorizontal act on.</summary>
        Public Property CellRange As Range
            Get
                Return m_target
            End Get
            Set(ByVal value As Range)
                If value IsNot Nothing Then m_target = value
            End Set
        End Property

        Public Property CellPosition As Position
            Get
                Return New Position(m_target.LeftColumn, m_target.TopRow)
            End Get
            Set(ByVal value As Position)
                If value IsNot Nothing Then m_target = New Range(value.Column, value.Row, value.Column, value.Row)
            End Set
        End Property

        Private Iterator Function TargetCells() As IEnumerable(Of Cell)
            For r As Integer = m_target.TopRow To m_target.BottomRow
                For c As Integer = m_target.LeftColumn To m_target.RightColumn
                    Yield Cell(c, r)
                Next
            Next
        End Function

        Public Property CellEditor As GridEditor
            Get
                Return Cell(m_target.LeftColumn, m_target.TopRow).Editor
            End Get
            Set(ByVal value As GridEditor)
                For Each c As Cell In TargetCells()
                    c.Editor = value
                Next
            End Set
        End Property

        Public Property CellBackColor As Color
            Get
                Return Cell(m_target.LeftColumn, m_target.TopRow).BackColor
            End Get
            Set(ByVal value As Color)
                For Each c As Cell In TargetCells()
                    c.BackColor = value
                Next
            End Set
        End Property

        Public Property CellAlignHorizontal As AlignHorizontal
            Get
                Return Cell(m_target.LeftColumn, m_target.TopRow).AlignHorizontal
            End Get
            Set(ByVal value As AlignHorizontal)
                For Each c As Cell In TargetCells()
                    c.AlignHorizontal = value
                Next
                Invalidate()
            End Set
        End Property

        ''' <summary>Setting Selection makes CellRange the selected block.</summary>
        Public Property UIAction As UIAction
            Get
                Return UIAction.None
            End Get
            Set(ByVal value As UIAction)
                If value = UIAction.Selection Then
                    m_active = New Position(m_target.LeftColumn, m_target.TopRow)
                    m_anchor = m_active
                    SetSelection(m_target)
                    Invalidate()
                End If
            End Set
        End Property

        ''' <summary>True while a cell is being edited; False ends the edit, True starts one.</summary>
        Public Property EditState As Boolean
            Get
                Return m_editing
            End Get
            Set(ByVal value As Boolean)
                If value Then
                    BeginEdit(Nothing)
                Else
                    CommitEdit()
                End If
            End Set
        End Property

        Private Sub SetSelection(ByVal r As Range)
            Dim sizeChanged As Boolean = (r.RightColumn - r.LeftColumn) <> (m_selection.RightColumn - m_selection.LeftColumn) OrElse
                                         (r.BottomRow - r.TopRow) <> (m_selection.BottomRow - m_selection.TopRow)
            m_selection = r
            If sizeChanged Then OnSelectionSizeChanged(New SelectionSizeChangedEventArgs(r))
        End Sub

        ' ================= operations =================

        Public Sub Clear(ByVal range As Range)
            Clear(range, DataTransferMode.All)
        End Sub

        ''' <summary>Empties the cells of a block (values, or formats too).</summary>
        Public Sub Clear(ByVal range As Range, ByVal mode As DataTransferMode)
            If range Is Nothing Then Return
            For Each c As Cell In m_cells.Values.ToList()
                If range.Contains(c.Column, c.Row) Then
                    If mode <> DataTransferMode.Format Then c.ClearValue()
                    If mode = DataTransferMode.Format OrElse mode = DataTransferMode.All Then c.ClearStyle()
                End If
            Next
            Invalidate()
        End Sub

        ''' <summary>Copies a block to another place (values and formats, or one of them).</summary>
        Public Sub Copy(ByVal source As Range, ByVal destination As Position, ByVal mode As DataTransferMode)
            If source Is Nothing OrElse destination Is Nothing Then Return
            Dim snapshot As New List(Of (dc As Integer, dr As Integer, cell As Cell))
            For r As Integer = source.TopRow To source.BottomRow
                For c As Integer = source.LeftColumn To source.RightColumn
                    Dim tmp As New Cell(Me, c, r)
                    Dim src As Cell = Nothing
                    If m_cells.TryGetValue(KeyOf(c, r), src) Then src.CopyTo(tmp, DataTransferMode.All)
                    snapshot.Add((c - source.LeftColumn, r - source.TopRow, tmp))
                Next
            Next
            For Each s In snapshot
                s.cell.CopyTo(Cell(destination.Column + s.dc, destination.Row + s.dr), mode)
            Next
            Invalidate()
        End Sub

        Public Sub Copy(ByVal source As Range, ByVal destination As Position)
            Copy(source, destination, DataTransferMode.All)
        End Sub

        ''' <summary>The selected blocks (one here: the selection; All: the selected blocks of every kind).</summary>
        Public Function GetBlocks() As Range()
            Return GetBlocks(BlocksType.Selection)
        End Function

        Public Function GetBlocks(ByVal type As BlocksType) As Range()
            Select Case type
                Case BlocksType.Row
                    Return {New Range(0, m_selection.TopRow, Math.Max(0, m_maxColumns - 1), m_selection.BottomRow, RangeStyle.Rows)}
                Case Else
                    Return {New Range(m_selection.LeftColumn, m_selection.TopRow, m_selection.RightColumn, m_selection.BottomRow)}
            End Select
        End Function

        ''' <summary>What lies under a point; range receives the cell, header column or header row.</summary>
        Public Function HitTest(ByVal pt As Point, ByRef range As Range) As SheetArea
            Dim hw As Integer = RowHeaderWidth
            Dim hh As Integer = ColumnHeaderHeight
            Dim col As Integer = ColumnAt(pt.X)
            Dim row As Integer = RowAt(pt.Y)
            If pt.X < hw AndAlso pt.Y < hh Then
                range = New Range(0, 0, Math.Max(0, m_maxColumns - 1), Math.Max(0, m_maxRows - 1), RangeStyle.All)
                Return SheetArea.CornerHeader
            End If
            If pt.Y < hh AndAlso col >= 0 Then
                range = New Range(col, 0, col, Math.Max(0, m_maxRows - 1), RangeStyle.Columns)
                Return SheetArea.ColumnHeader
            End If
            If pt.X < hw AndAlso row >= 0 Then
                range = New Range(0, row, Math.Max(0, m_maxColumns - 1), row, RangeStyle.Rows)
                Return SheetArea.RowHeader
            End If
            If col >= 0 AndAlso row >= 0 Then
                range = New Range(col, row, col, row)
                Return SheetArea.Cell
            End If
            range = Nothing
            Return SheetArea.GrayArea
        End Function

        ''' <summary>Inserts empty rows before a row; the rows below move down.</summary>
        Public Sub InsertRow(ByVal row As Integer, ByVal count As Integer)
            If count <= 0 Then Return
            CommitEdit()
            Dim moved As New Dictionary(Of Long, Cell)
            For Each c As Cell In m_cells.Values
                If c.Row >= row Then c.Row += count
                moved(KeyOf(c.Column, c.Row)) = c
            Next
            m_cells.Clear()
            For Each kv In moved
                m_cells(kv.Key) = kv.Value
            Next
            Dim h As Integer = If(row < m_rows.List.Count, m_rows(row).Height, m_rows.DefaultHeight)
            For i As Integer = 0 To count - 1
                If row <= m_rows.List.Count Then m_rows.List.Insert(Math.Min(row, m_rows.List.Count), New Row(Me, row, h))
            Next
            For i As Integer = 0 To m_rows.List.Count - 1
                m_rows.List(i).Index = i
            Next
            m_rowHeaders.Shift(row, count)
            m_maxRows += count
            LayoutChanged()
        End Sub

        Public Sub Sort(ByVal item As SortItem)
            Sort(New SortItem() {item})
        End Sub

        ''' <summary>Sorts the rows (cells move with their row) by the items' columns; empty values last.</summary>
        Public Sub Sort(ByVal items As SortItem())
            If items Is Nothing OrElse items.Length = 0 Then Return
            CommitEdit()
            Dim order As List(Of Integer) = Enumerable.Range(0, m_maxRows).ToList()
            Dim cmp As Comparison(Of Integer) =
                Function(a, b)
                    For Each it As SortItem In items
                        Dim r As Integer = CompareValues(Cell(it.Column, a).Value, Cell(it.Column, b).Value, it.CaseSensitive)
                        If it.Order = SortOrder.Descending Then r = -r
                        If r <> 0 Then Return r
                    Next
                    Return a.CompareTo(b)
                End Function
            order.Sort(cmp)
            Dim newIndex(m_maxRows - 1) As Integer
            For i As Integer = 0 To order.Count - 1
                newIndex(order(i)) = i
            Next
            Dim moved As New Dictionary(Of Long, Cell)
            For Each c As Cell In m_cells.Values
                If c.Row < m_maxRows Then c.Row = newIndex(c.Row)
                moved(KeyOf(c.Column, c.Row)) = c
            Next
            m_cells.Clear()
            For Each kv In moved
                m_cells(kv.Key) = kv.Value
            Next
            Invalidate()
        End Sub

        Private Shared Function CompareValues(ByVal a As Object, ByVal b As Object, ByVal caseSensitive As Boolean) As Integer
            Dim ea As Boolean = a Is Nothing OrElse a.ToString().Length = 0
            Dim eb As Boolean = b Is Nothing OrElse b.ToString().Length = 0
            If ea OrElse eb Then Return If(ea, 1, 0) - If(eb, 1, 0)
            If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return DirectCast(a, IComparable).CompareTo(b)
            Dim da, db As Decimal
            If Decimal.TryParse(a.ToString(), da) AndAlso Decimal.TryParse(b.ToString(), db) Then Return da.CompareTo(db)
            Return String.Compare(a.ToString(), b.ToString(), If(caseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Draws a border line on the given sides of a block.</summary>
        Public Sub SetBorder(ByVal range As Range, ByVal line As BorderLine, ByVal borders As Borders)
            If range Is Nothing Then Return
            ' Only the Bottom flag is acted on in this stub. Top, Left, Right and any inner or
            ' outline flags in borders are ignored, so no line is stored or painted for them.
            ' ElTabelle's SetBorder, unlike this, draws the line on each side the flags name.
            If (borders And Borders.Bottom) = Borders.Bottom Then
                For c As Integer = range.LeftColumn To range.RightColumn
                    Cell(c, range.BottomRow).BottomBorder = line
                Next
            End If
            Invalidate()
        End Sub

        ''' <summary>Performs a key action as if its key had been pressed.</summary>
        Public Sub KeyAction(ByVal action As KeyAction)
            Select Case action
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.Enter, Global.GrapeCity.Win.ElTabelle.KeyAction.EnterCell
                    ' the screens call EnterCell (16) to commit a cell (編集を確定する), also before they fill the sheet
                    CommitEdit()
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.NextCell
                    CommitEdit()
                    MoveNext(True)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.ShiftTab
                    CommitEdit()
                    MoveNext(False)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.NextRow
                    CommitEdit()
                    MoveBy(0, 1)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.PrevRow
                    CommitEdit()
                    MoveBy(0, -1)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.CellFirst, Global.GrapeCity.Win.ElTabelle.KeyAction.MoveFirstCell
                    CommitEdit()
                    MoveTo(New Position(0, If(action = Global.GrapeCity.Win.ElTabelle.KeyAction.MoveFirstCell, 0, m_active.Row)), False)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.LastCell, Global.GrapeCity.Win.ElTabelle.KeyAction.EndColumn
                    CommitEdit()
                    MoveTo(New Position(Math.Max(0, m_maxColumns - 1), If(action = Global.GrapeCity.Win.ElTabelle.KeyAction.LastCell, Math.Max(0, m_maxRows - 1), m_active.Row)), False)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.LeaveCell
                    CommitEdit()
                    MoveNext(True)
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.DeleteCellValue
                    DeleteSelectionValues()
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.SelectAll
                    CommitEdit()
                    SetSelection(New Range(0, 0, Math.Max(0, m_maxColumns - 1), Math.Max(0, m_maxRows - 1)))
                    Invalidate()
                Case Global.GrapeCity.Win.ElTabelle.KeyAction.UnselectRange
                    SetSelection(New Range(m_active.Column, m_active.Row, m_active.Column, m_active.Row))
                    Invalidate()
            End Select
        End Sub

        Private Sub DeleteSelectionValues()
            If m_editing Then
                m_editBox?.Clear()
                Return
            End If
            Dim changed As Boolean = False
            For r As Integer = m_selection.TopRow To m_selection.BottomRow
                For c As Integer = m_selection.LeftColumn To m_selection.RightColumn
                    Dim cl As Cell = Cell(c, r)
                    If cl.IsEditable AndAlso cl.Value IsNot Nothing Then
                        cl.ClearValue()
                        changed = True
                    End If
                Next
            Next
            If changed Then
                Modified = True
                Invalidate()
                OnValueChanged(New ValueChangedEventArgs(m_selection))
                OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.Changed, ActivePosition))
            End If
        End Sub

        ' ================= moving =================

        ''' <summary>Moves the active cell as a user does: LeaveCell (may cancel), EnteringCell, EnteredCell.
        ''' A move while the sheet has no focus (a screen's KeyAction as it loads its sheet) leaves no
        ''' cell of the user's and raises none of them.</summary>
        Protected Function MoveTo(ByVal pos As Position, ByVal extend As Boolean) As Boolean
            If m_maxColumns = 0 OrElse m_maxRows = 0 Then Return False
            pos = New Position(Math.Min(Math.Max(0, pos.Column), m_maxColumns - 1), Math.Min(Math.Max(0, pos.Row), m_maxRows - 1))
            If extend Then
                SetSelection(New Range(m_anchor.Column, m_anchor.Row, pos.Column, pos.Row))
                EnsureVisible(pos)
                Invalidate()
                Return True
            End If
            If pos.Equals(m_active) Then
                SetSelection(New Range(pos.Column, pos.Row, pos.Column, pos.Row))
                Invalidate()
                Return True
            End If
            Dim byUser As Boolean = ContainsFocus
            CommitEdit()
            If byUser Then
                Dim leave As New LeaveCellEventArgs(ActivePosition, pos)
                OnLeaveCell(leave)
                If leave.Cancel Then Return False
                If leave.NewPosition IsNot Nothing AndAlso Not leave.NewPosition.Equals(pos) Then
                    pos = New Position(Math.Min(Math.Max(0, leave.NewPosition.Column), m_maxColumns - 1), Math.Min(Math.Max(0, leave.NewPosition.Row), m_maxRows - 1))
                End If
                Dim entering As New EnteringCellEventArgs(pos)
                OnEnteringCell(entering)
                If entering.Cancel Then Return False
            End If
            m_active = New Position(pos.Column, pos.Row)
            m_anchor = m_active
            SetSelection(New Range(pos.Column, pos.Row, pos.Column, pos.Row))
            EnsureVisible(m_active)
            Invalidate()
            If byUser Then OnEnteredCell(EventArgs.Empty)
            Return True
        End Function

        ''' <summary>Moves by arrow; at the sheet's edge ExitOnArrows moves the focus out of the sheet.</summary>
        Private Sub MoveBy(ByVal dc As Integer, ByVal dr As Integer)
            Dim c As Integer = m_active.Column
            Dim r As Integer = m_active.Row
            Do
                c += dc
                r += dr
                If c < 0 OrElse r < 0 OrElse c >= m_maxColumns OrElse r >= m_maxRows Then
                    If ExitOnArrows Then
                        Dim root As Control = If(FindForm(), Parent)
                        root?.SelectNextControl(Me, dc > 0 OrElse dr > 0, True, True, True)
                    End If
                    Return
                End If
            Loop Until Cell(c, r).IsActivatable
            MoveTo(New Position(c, r), False)
        End Sub

        ''' <summary>Next (or previous) cell that can be made active, row by row.</summary>
        Private Sub MoveNext(ByVal forward As Boolean)
            Dim total As Integer = m_maxColumns * m_maxRows
            If total = 0 Then Return
            Dim idx As Integer = m_active.Row * m_maxColumns + m_active.Column
            For n As Integer = 1 To total - 1
                Dim i As Integer = idx + If(forward, n, -n)
                If i < 0 OrElse i >= total Then Return
                Dim c As Integer = i Mod m_maxColumns
                Dim r As Integer = i \ m_maxColumns
                If Cell(c, r).IsActivatable Then
                    MoveTo(New Position(c, r), False)
                    Return
                End If
            Next
        End Sub

        ' ================= editing =================

        ''' <summary>Starts editing the active cell (raises EnterEdit, which may cancel).</summary>
        Protected Sub BeginEdit(ByVal firstChar As String)
            If m_editing Then Return
            Dim cl As Cell = ActiveCell
            If Not cl.IsEditable OrElse Not Enabled Then Return
            Dim ed As GridEditor = cl.Editor
            If TypeOf ed Is ButtonEditor Then
                PressButton()
                Return
            End If
            Dim e As New EnterEditEventArgs(ActivePosition)
            OnEnterEdit(e)
            If e.Cancel Then Return
            m_editing = True
            m_editPos = ActivePosition
            If TypeOf ed Is ComboBoxEditor OrElse TypeOf ed Is SuperiorComboEditor Then
                ShowCombo(cl, ed)
            Else
                If m_editBox Is Nothing Then
                    m_editBox = New TextBox() With {.BorderStyle = BorderStyle.None, .Visible = False}
                    AddHandler m_editBox.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
                    AddHandler m_editBox.KeyDown, AddressOf Editor_KeyDown
                    AddHandler m_editBox.KeyPress, Sub(s, ev) OnKeyPress(ev)
                    AddHandler m_editBox.KeyUp, Sub(s, ev) OnKeyUp(ev)
                    Controls.Add(m_editBox)
                End If
                Dim te As TextEditor = TryCast(ed, TextEditor)
                m_editBox.MaxLength = If(te IsNot Nothing AndAlso te.MaxLength > 0, te.MaxLength, 32767)
                m_editBox.TextAlign = If(TypeOf ed Is NumberEditor, HorizontalAlignment.Right, HorizontalAlignment.Left)
                m_editBox.Font = Font
                m_editBox.BackColor = cl.EffectiveBackColor
                m_editBox.Text = If(firstChar, ed.EditText(cl.Value))
                RepositionEditor()
                m_editBox.Visible = True
                m_editBox.Focus()
                m_editBox.SelectionStart = m_editBox.TextLength
            End If
            OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.ModeChange, ActivePosition))
        End Sub

        ''' <summary>A button cell pressed: its edit mode starts (ModeChange) and, unless that closed the screen, it is clicked (TrueClick).</summary>
        Private Sub PressButton()
            OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.ModeChange, ActivePosition))
            If Not IsDisposed Then OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.TrueClick, ActivePosition))
        End Sub

        Private Sub ShowCombo(ByVal cl As Cell, ByVal ed As GridEditor)
            If m_editCombo Is Nothing Then
                m_editCombo = New ComboBox() With {.Visible = False}
                AddHandler m_editCombo.PreviewKeyDown, AddressOf Editor_PreviewKeyDown
                AddHandler m_editCombo.KeyDown, AddressOf Editor_KeyDown
                AddHandler m_editCombo.SelectionChangeCommitted, Sub(s, ev)
                                                                     OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.SelectedIndexChanged, ActivePosition))
                                                                 End Sub
                Controls.Add(m_editCombo)
            End If
            m_editCombo.Items.Clear()
            Dim editable As Boolean
            If TypeOf ed Is ComboBoxEditor Then
                Dim ce As ComboBoxEditor = DirectCast(ed, ComboBoxEditor)
                For Each s As String In ce.Items
                    m_editCombo.Items.Add(s)
                Next
                editable = ce.Editable
                m_editCombo.MaxDropDownItems = Math.Max(1, ce.MaxDropDownItems)
            Else
                Dim se As SuperiorComboEditor = DirectCast(ed, SuperiorComboEditor)
                For Each it As ComboItem In se.Items
                    If it.Visible Then m_editCombo.Items.Add(it.Content)
                Next
                editable = se.Editable
                m_editCombo.MaxDropDownItems = Math.Max(1, se.MaxDropDownItems)
            End If
            m_editCombo.DropDownStyle = If(editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            Dim text As String = ed.FormatValue(cl.Value)
            Dim i As Integer = m_editCombo.Items.IndexOf(text)
            If i >= 0 Then
                m_editCombo.SelectedIndex = i
            ElseIf editable Then
                m_editCombo.Text = text
            End If
            m_editCombo.Font = Font
            RepositionEditor()
            m_editCombo.Visible = True
            m_editCombo.Focus()
        End Sub

        ''' <summary>The value of a cell that a list is editing: the item chosen in it so far, as the
        ''' screens read the active cell at SelectedIndexChanged, before the edit ends.</summary>
        Friend Function ListEditValue(ByVal cl As Cell, ByVal value As Object) As Object
            If Not m_editing OrElse m_editCombo Is Nothing OrElse Not m_editCombo.Visible OrElse Not cl.Position.Equals(m_editPos) Then Return value
            Dim v As Object = Nothing
            Return If(cl.Editor.TryParseEdit(m_editCombo.Text, value, v), v, value)
        End Function

        Private Sub RepositionEditor()
            If Not m_editing OrElse m_editPos Is Nothing Then Return
            Dim r As Rectangle = CellBounds(m_editPos.Column, m_editPos.Row)
            If m_editBox IsNot Nothing AndAlso m_editBox.Visible OrElse (m_editBox IsNot Nothing AndAlso m_editCombo Is Nothing) Then
                m_editBox.SetBounds(r.X + 2, r.Y + Math.Max(1, (r.Height - m_editBox.PreferredHeight) \ 2), Math.Max(4, r.Width - 3), m_editBox.PreferredHeight)
            End If
            If m_editCombo IsNot Nothing Then m_editCombo.SetBounds(r.X, r.Y, Math.Max(4, r.Width), r.Height)
        End Sub

        Private ReadOnly Property EditText As String
            Get
                If m_editCombo IsNot Nothing AndAlso m_editCombo.Visible Then Return m_editCombo.Text
                If m_editBox IsNot Nothing Then Return m_editBox.Text
                Return ""
            End Get
        End Property

        Friend Sub SelectEditText(ByVal start As Integer, ByVal length As Integer)
            If m_editing AndAlso m_editBox IsNot Nothing AndAlso m_editBox.Visible Then
                If length < 0 Then m_editBox.SelectAll() Else m_editBox.Select(start, length)
            End If
        End Sub

        ''' <summary>Ends the edit and stores the text as the cell's value; a text that the editor
        ''' refuses (no number, outside the range) leaves the old value.</summary>
        Protected Sub CommitEdit()
            If Not m_editing Then Return
            Dim pos As Position = m_editPos
            Dim cl As Cell = Cell(pos.Column, pos.Row)
            Dim text As String = EditText
            Dim inList As Boolean = m_editCombo IsNot Nothing AndAlso m_editCombo.Visible
            HideEditor()
            Dim v As Object = Nothing
            Dim ok As Boolean = cl.Editor.TryParseEdit(text, cl.Value, v)
            Dim changed As Boolean = ok AndAlso Not Object.Equals(cl.Value, v)
            If changed Then
                ' the cell holds the value being committed while BeforeValueCommit is raised (its
                ' handler reads the new value from the active cell and may set it)
                cl.Value = v
                OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.BeforeValueCommit, pos))
                Modified = True
                OnValueChanged(New ValueChangedEventArgs(New Range(pos.Column, pos.Row, pos.Column, pos.Row)))
                ' a list tells its dependents of a new item; a typed text does not (the screens raise
                ' that themselves on LeaveEdit where they need it)
                If inList Then OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.Changed, pos))
            End If
            OnLeaveEdit(New LeaveEditEventArgs(pos, False))
            OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.Leave, pos))
            OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.AfterLeave, pos))
            Invalidate()
        End Sub

        Protected Sub CancelEdit()
            If Not m_editing Then Return
            Dim pos As Position = m_editPos
            HideEditor()
            OnLeaveEdit(New LeaveEditEventArgs(pos, True))
            OnCellNotify(New CellNotifyEventArgs(Me, CellNotifyEvents.CancelEdit, pos))
            Invalidate()
        End Sub

        Private Sub HideEditor()
            m_editing = False
            Dim hadFocus As Boolean = (m_editBox IsNot Nothing AndAlso m_editBox.Focused) OrElse (m_editCombo IsNot Nothing AndAlso m_editCombo.Focused)
            If m_editBox IsNot Nothing Then m_editBox.Visible = False
            If m_editCombo IsNot Nothing Then m_editCombo.Visible = False
            If hadFocus Then Focus()
        End Sub

        Private Sub Editor_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
            Select Case e.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Escape, Keys.Up, Keys.Down
                    e.IsInputKey = True
            End Select
        End Sub

        Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyDown(e)
        End Sub

        ' ================= keyboard and mouse =================

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim action As KeyAction
            If m_shortcuts.TryGet(e.KeyData, action) Then
                If m_editing AndAlso (action = Global.GrapeCity.Win.ElTabelle.KeyAction.DeleteCellValue OrElse action = Global.GrapeCity.Win.ElTabelle.KeyAction.SelectAll) Then Return
                KeyAction(action)
                e.Handled = True
                Return
            End If
            If m_editing Then
                Select Case e.KeyCode
                    Case Keys.Escape
                        CancelEdit()
                        e.Handled = True
                    Case Keys.Up, Keys.Down
                        If m_editCombo IsNot Nothing AndAlso m_editCombo.Visible Then Return
                        CommitEdit()
                        MoveBy(0, If(e.KeyCode = Keys.Up, -1, 1))
                        e.Handled = True
                End Select
                Return
            End If
            Dim extend As Boolean = e.Shift
            Dim target As Position = Nothing
            Select Case e.KeyCode
                Case Keys.Up : If extend Then target = New Position(SelEnd.Column, SelEnd.Row - 1) Else MoveBy(0, -1)
                Case Keys.Down : If extend Then target = New Position(SelEnd.Column, SelEnd.Row + 1) Else MoveBy(0, 1)
                Case Keys.Left : If extend Then target = New Position(SelEnd.Column - 1, SelEnd.Row) Else MoveBy(-1, 0)
                Case Keys.Right : If extend Then target = New Position(SelEnd.Column + 1, SelEnd.Row) Else MoveBy(1, 0)
                Case Keys.Home : MoveTo(New Position(0, m_active.Row), False)
                Case Keys.End : MoveTo(New Position(m_maxColumns - 1, m_active.Row), False)
                Case Keys.PageDown : MoveTo(New Position(m_active.Column, m_active.Row + VisibleRowCount), False)
                Case Keys.PageUp : MoveTo(New Position(m_active.Column, m_active.Row - VisibleRowCount), False)
                Case Keys.F2 : BeginEdit(Nothing)
                Case Else : Return
            End Select
            If target IsNot Nothing Then MoveTo(target, True)
            e.Handled = True
        End Sub

        Private ReadOnly Property SelEnd As Position
            Get
                Dim c As Integer = If(m_selection.LeftColumn = m_anchor.Column, m_selection.RightColumn, m_selection.LeftColumn)
                Dim r As Integer = If(m_selection.TopRow = m_anchor.Row, m_selection.BottomRow, m_selection.TopRow)
                Return New Position(c, r)
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse m_editing OrElse Char.IsControl(e.KeyChar) Then Return
            BeginEdit(e.KeyChar.ToString())
            e.Handled = True
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If Not Focused AndAlso Not m_editing Then Focus()
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim r As Range = Nothing
            Select Case HitTest(e.Location, r)
                Case SheetArea.Cell
                    Dim pos As New Position(r.LeftColumn, r.TopRow)
                    If Not Cell(pos.Column, pos.Row).IsActivatable Then Return
                    If MoveTo(pos, (ModifierKeys And Keys.Shift) = Keys.Shift) Then m_mouseSelecting = True
                    If TypeOf ActiveCell.Editor Is ButtonEditor AndAlso ActiveCell.IsEditable AndAlso pos.Equals(m_active) Then
                        PressButton()
                    End If
                Case SheetArea.RowHeader, SheetArea.ColumnHeader, SheetArea.CornerHeader
                    If SelectableArea = SelectableArea.None Then Return
                    If MoveTo(New Position(Math.Max(0, r.LeftColumn), Math.Max(0, r.TopRow)), False) Then
                        SetSelection(r)
                        Invalidate()
                    End If
            End Select
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If m_mouseSelecting AndAlso e.Button = MouseButtons.Left AndAlso SelectableArea <> SelectableArea.None Then
                Dim c As Integer = ColumnAt(e.X)
                Dim r As Integer = RowAt(e.Y)
                If c >= 0 AndAlso r >= 0 Then MoveTo(New Position(c, r), True)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            m_mouseSelecting = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            Dim p As Point = PointToClient(MousePosition)
            If ColumnAt(p.X) >= 0 AndAlso RowAt(p.Y) >= 0 Then BeginEdit(Nothing)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            Dim v As Integer = Math.Max(0, Math.Min(m_vScroll.Maximum, m_top - Math.Sign(e.Delta) * 3))
            If m_vScroll.Enabled Then m_vScroll.Value = Math.Min(v, Math.Max(0, m_vScroll.Maximum))
        End Sub

        ''' <summary>The focus going into the sheet's own edit box (Mono raises Enter on the sheet then)
        ''' is no entering of the sheet.</summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            If m_editing Then Return
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            CommitEdit()
            MyBase.OnLeave(e)
        End Sub

        ' ================= events =================

        Protected Overridable Sub OnCellNotify(ByVal e As CellNotifyEventArgs)
            RaiseEvent CellNotify(Me, e)
        End Sub
        Protected Overridable Sub OnDragDropBlock(ByVal e As DragDropBlockEventArgs)
            RaiseEvent DragDropBlock(Me, e)
        End Sub
        Protected Overridable Sub OnEnterEdit(ByVal e As EnterEditEventArgs)
            RaiseEvent EnterEdit(Me, e)
        End Sub
        Protected Overridable Sub OnEnteredCell(ByVal e As EventArgs)
            RaiseEvent EnteredCell(Me, e)
        End Sub
        Protected Overridable Sub OnEnteringCell(ByVal e As EnteringCellEventArgs)
            RaiseEvent EnteringCell(Me, e)
        End Sub
        Protected Overridable Sub OnLeaveCell(ByVal e As LeaveCellEventArgs)
            RaiseEvent LeaveCell(Me, e)
        End Sub
        Protected Overridable Sub OnLeaveEdit(ByVal e As LeaveEditEventArgs)
            RaiseEvent LeaveEdit(Me, e)
        End Sub
        Protected Overridable Sub OnSelectionSizeChanged(ByVal e As SelectionSizeChangedEventArgs)
            RaiseEvent SelectionSizeChanged(Me, e)
        End Sub
        Protected Overridable Sub OnValueChanged(ByVal e As ValueChangedEventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            LayoutChanged()
        End Sub

        ' ================= geometry and painting =================

        Protected ReadOnly Property RowHeaderWidth As Integer
            Get
                Return m_rowHeaders.GetColumn(0).Width
            End Get
        End Property

        Protected ReadOnly Property ColumnHeaderHeight As Integer
            Get
                Return 20
            End Get
        End Property

        Private Function ColumnLeft(ByVal col As Integer) As Integer
            Dim x As Integer = RowHeaderWidth
            Dim c As Integer = 0
            While c < col
                If c < FreezeColumns OrElse c >= FreezeColumns + m_left Then
                    If Not m_columns(c).Hidden Then x += m_columns(c).Width
                End If
                c += 1
            End While
            Return x
        End Function

        Private Function RowTop(ByVal row As Integer) As Integer
            Dim y As Integer = ColumnHeaderHeight
            For r As Integer = m_top To row - 1
                y += m_rows(r).Height
            Next
            Return y
        End Function

        ''' <summary>Client rectangle of a cell; empty when it is scrolled out of view.</summary>
        Public Function CellBounds(ByVal col As Integer, ByVal row As Integer) As Rectangle
            If row < m_top OrElse (col >= FreezeColumns AndAlso col < FreezeColumns + m_left) OrElse m_columns(col).Hidden Then Return Rectangle.Empty
            Return New Rectangle(ColumnLeft(col), RowTop(row), m_columns(col).Width, m_rows(row).Height)
        End Function

        Private Function ColumnAt(ByVal x As Integer) As Integer
            If x < RowHeaderWidth Then Return -1
            For c As Integer = 0 To m_maxColumns - 1
                Dim b As Rectangle = CellBounds(c, m_top)
                If Not b.IsEmpty AndAlso x >= b.Left AndAlso x < b.Right Then Return c
            Next
            Return -1
        End Function

        Private Function RowAt(ByVal y As Integer) As Integer
            If y < ColumnHeaderHeight Then Return -1
            Dim top As Integer = ColumnHeaderHeight
            For r As Integer = m_top To m_maxRows - 1
                Dim h As Integer = m_rows(r).Height
                If y < top + h Then Return r
                top += h
                If top > Height Then Exit For
            Next
            Return -1
        End Function

        Private ReadOnly Property VisibleRowCount As Integer
            Get
                Dim n As Integer = 0
                Dim y As Integer = ColumnHeaderHeight
                For r As Integer = m_top To m_maxRows - 1
                    y += m_rows(r).Height
                    If y > ClientSize.Height - If(m_hScroll.Visible, m_hScroll.Height, 0) Then Exit For
                    n += 1
                Next
                Return Math.Max(1, n)
            End Get
        End Property

        Private Sub EnsureVisible(ByVal pos As Position)
            If pos.Row < m_top Then
                m_top = pos.Row
            ElseIf pos.Row >= m_top + VisibleRowCount Then
                m_top = Math.Max(0, pos.Row - VisibleRowCount + 1)
            End If
            If pos.Column >= FreezeColumns Then
                If pos.Column - FreezeColumns < m_left Then
                    m_left = pos.Column - FreezeColumns
                Else
                    While m_left < pos.Column - FreezeColumns AndAlso ColumnLeft(pos.Column) + m_columns(pos.Column).Width > ClientSize.Width - If(m_vScroll.Visible, m_vScroll.Width, 0)
                        m_left += 1
                    End While
                End If
            End If
            UpdateScrollBars()
        End Sub

        Friend Sub LayoutChanged()
            If m_initializing Then Return
            UpdateScrollBars()
            RepositionEditor()
            Invalidate()
        End Sub

        Friend Sub InvalidateCell(ByVal col As Integer, ByVal row As Integer)
            If m_redraw Then Invalidate()
        End Sub

        Private Sub UpdateScrollBars()
            m_vScroll.Maximum = Math.Max(0, m_maxRows - 1)
            m_vScroll.LargeChange = Math.Max(1, VisibleRowCount)
            m_vScroll.Visible = m_maxRows > VisibleRowCount
            If m_top > m_vScroll.Maximum Then m_top = m_vScroll.Maximum
            m_vScroll.Value = Math.Min(m_top, m_vScroll.Maximum)
            Dim total As Integer = RowHeaderWidth
            For c As Integer = 0 To m_maxColumns - 1
                If Not m_columns(c).Hidden Then total += m_columns(c).Width
            Next
            m_hScroll.Maximum = Math.Max(0, m_maxColumns - 1 - FreezeColumns)
            m_hScroll.LargeChange = 1
            m_hScroll.Visible = total > ClientSize.Width
            If m_left > m_hScroll.Maximum Then m_left = m_hScroll.Maximum
            m_hScroll.Value = Math.Min(m_left, m_hScroll.Maximum)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            UpdateScrollBars()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Not m_redraw Then Return
            Dim g As Graphics = e.Graphics
            g.Clear(GrayAreaColor)
            Dim hw As Integer = RowHeaderWidth
            Dim hh As Integer = ColumnHeaderHeight
            Dim gridPen As New Pen(Color.FromArgb(192, 192, 192))
            Dim headBrush As New SolidBrush(SystemColors.Control)
            Dim textBrush As New SolidBrush(SystemColors.ControlText)
            Dim sfCenter As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
            ' corner
            g.FillRectangle(headBrush, 0, 0, hw, hh)
            g.DrawRectangle(gridPen, 0, 0, hw - 1, hh - 1)
            Dim corner As HeaderCell = m_cornerHeaders.Peek(0, 0)
            If corner IsNot Nothing AndAlso corner.Caption IsNot Nothing Then g.DrawString(corner.Caption, Font, textBrush, New RectangleF(0, 0, hw, hh), sfCenter)
            ' rows
            Dim y As Integer = hh
            For r As Integer = m_top To m_maxRows - 1
                Dim h As Integer = m_rows(r).Height
                If y > ClientSize.Height Then Exit For
                g.FillRectangle(headBrush, 0, y, hw, h)
                g.DrawRectangle(gridPen, 0, y, hw - 1, h - 1)
                Dim rh As HeaderCell = m_rowHeaders.Peek(r, 0)
                Dim caption As String = If(rh IsNot Nothing AndAlso rh.Caption IsNot Nothing, rh.Caption, m_rowHeaders.GetColumn(0).CaptionFormat.Replace("%1%", (r + 1).ToString()))
                g.DrawString(caption, Font, textBrush, New RectangleF(0, y, hw, h), sfCenter)
                For c As Integer = 0 To m_maxColumns - 1
                    Dim b As Rectangle = CellBounds(c, r)
                    If b.IsEmpty OrElse b.Left > ClientSize.Width Then Continue For
                    PaintCell(g, c, r, b, gridPen)
                Next
                y += h
            Next
            ' column headers
            For c As Integer = 0 To m_maxColumns - 1
                Dim b As Rectangle = CellBounds(c, Math.Max(m_top, 0))
                If b.IsEmpty AndAlso Not (m_maxRows = 0) Then Continue For
                If b.IsEmpty Then b = New Rectangle(ColumnLeft(c), 0, m_columns(c).Width, hh)
                Dim hb As New Rectangle(b.X, 0, b.Width, hh)
                g.FillRectangle(headBrush, hb)
                g.DrawRectangle(gridPen, hb.X, hb.Y, hb.Width - 1, hb.Height - 1)
                Dim ch As HeaderCell = m_columnHeaders.Peek(c, 0)
                Dim caption As String = If(ch IsNot Nothing AndAlso ch.Caption IsNot Nothing, ch.Caption, ColumnLetter(c))
                g.DrawString(caption, Font, textBrush, hb, sfCenter)
            Next
            ' active cell
            Dim ab As Rectangle = CellBounds(m_active.Column, m_active.Row)
            If Not ab.IsEmpty AndAlso m_maxRows > 0 AndAlso m_maxColumns > 0 Then
                Using p As New Pen(Color.Black, 2)
                    g.DrawRectangle(p, ab.X + 1, ab.Y + 1, ab.Width - 2, ab.Height - 2)
                End Using
            End If
            gridPen.Dispose()
            headBrush.Dispose()
            textBrush.Dispose()
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintCell(ByVal g As Graphics, ByVal c As Integer, ByVal r As Integer, ByVal b As Rectangle, ByVal gridPen As Pen)
            Dim cl As Cell = Nothing
            Dim back As Color = SystemColors.Window
            Dim text As String = ""
            Dim fore As Color = ForeColor
            Dim align As StringAlignment = StringAlignment.Near
            If m_cells.TryGetValue(KeyOf(c, r), cl) Then
                back = cl.EffectiveBackColor
                text = cl.Text
                If Not cl.ForeColor.IsEmpty Then fore = cl.ForeColor
                If TypeOf cl.Editor Is NumberEditor OrElse (TypeOf cl.Editor Is GeneralEditor AndAlso GeneralEditor.IsNumber(cl.Value)) Then align = StringAlignment.Far
                Select Case cl.AlignHorizontal
                    Case AlignHorizontal.Center : align = StringAlignment.Center
                    Case AlignHorizontal.Right : align = StringAlignment.Far
                    Case AlignHorizontal.Left : align = StringAlignment.Near
                End Select
            Else
                If Not m_rows(r).BackColor.IsEmpty Then back = m_rows(r).BackColor Else If Not m_columns(c).BackColor.IsEmpty Then back = m_columns(c).BackColor
                If TypeOf m_columns(c).EffectiveEditor Is NumberEditor Then align = StringAlignment.Far
                If TypeOf m_columns(c).EffectiveEditor Is LabelEditor Then text = m_columns(c).EffectiveEditor.FormatValue(Nothing)
            End If
            Dim button As ButtonEditor = TryCast(If(cl IsNot Nothing, cl.Editor, m_columns(c).EffectiveEditor), ButtonEditor)
            If button IsNot Nothing AndAlso text.Length = 0 Then text = button.Text : align = StringAlignment.Center
            If m_selection.Contains(c, r) AndAlso Not (m_selection.LeftColumn = m_selection.RightColumn AndAlso m_selection.TopRow = m_selection.BottomRow) Then
                back = Color.FromArgb((back.R + 173) \ 2, (back.G + 216) \ 2, (back.B + 230) \ 2)
            End If
            Using br As New SolidBrush(back)
                g.FillRectangle(br, b)
            End Using
            g.DrawRectangle(gridPen, b.X, b.Y, b.Width - 1, b.Height - 1)
            If cl IsNot Nothing AndAlso cl.BottomBorder IsNot Nothing Then
                Using p As New Pen(cl.BottomBorder.Color)
                    If cl.BottomBorder.LineStyle = BorderLineStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
                    g.DrawLine(p, b.Left, b.Bottom - 1, b.Right, b.Bottom - 1)
                End Using
            End If
            If text.Length > 0 Then
                Using br As New SolidBrush(fore), sf As New StringFormat() With {.Alignment = align, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap, .Trimming = StringTrimming.Character}
                    g.DrawString(text, Font, br, New RectangleF(b.X + 2, b.Y, b.Width - 4, b.Height), sf)
                End Using
            End If
        End Sub

        Private Shared Function ColumnLetter(ByVal c As Integer) As String
            Dim s As String = ""
            c += 1
            While c > 0
                Dim m As Integer = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - m) \ 26
            End While
            Return s
        End Function

    End Class

End Namespace

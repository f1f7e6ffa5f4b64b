Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The company's sheet on the ElTabelle sheet: the value of a cell as it goes to the database
''' (GetDBValue/SetDBValue, DBNull.Value for an empty cell), cells marked as errors, cells whose
''' calculated value the user wrote over (OverWriteCheckedChanged), and the Controller with the
''' cell helpers.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexSheetEx
    Inherits Sheet

    ''' <summary>Where Enter moves the cursor.</summary>
    Public Enum Direction
        Right = 0
        Down = 1
        None = 2
    End Enum

    Public Event OverWriteCheckedChanged(ByVal position As Position)

    Private ReadOnly m_controller As SheetController
    Private m_inSetValue As Boolean

    Public Sub New()
        m_controller = New SheetController(Me)
    End Sub

    Public ReadOnly Property Controller As SheetController
        Get
            Return m_controller
        End Get
    End Property

    Public Property HelpKind As FwkConst.SheetHelpKind = FwkConst.SheetHelpKind.None
    Public Property CustomToolTipInfo As SheetToolTipDataCollection
    Public Property ToolTipDisplayPositionLowerRate As Decimal
    Public Property HoldBackColor As Color = Color.Empty
    Public Property HoldForeColor As Color = Color.Empty
    Public Property EnterMoveDirection As Direction = Direction.Right
    Public Property OverWriteBackColor As Color = UIUtil.OverwriteBackColor
    Public Property UseOverWriteBackColor As Color = UIUtil.OverwriteBackColor
    Public Property UseOverWriteForeColor As Color = Color.Black
    Public Property AutoScroll As Boolean = True

    ''' <summary>Moves the cells of <paramref name="source"/> to <paramref name="destination"/>; the cells left behind are emptied.</summary>
    Public Shadows Sub Move(ByVal source As Range, ByVal destination As Position, ByVal mode As DataTransferMode)
        Dim values As New List(Of Object())
        For r As Integer = source.TopRow To source.BottomRow
            Dim row As New List(Of Object)
            For c As Integer = source.LeftColumn To source.RightColumn
                row.Add(Me.Cell(c, r).Value)
            Next
            values.Add(row.ToArray())
        Next
        Me.Clear(source, mode)
        For r As Integer = 0 To values.Count - 1
            For c As Integer = 0 To values(r).Length - 1
                Dim col As Integer = destination.Column + c
                Dim row As Integer = destination.Row + r
                If col < Me.MaxColumns AndAlso row < Me.MaxRows Then
                    Me.Cell(col, row).Value = values(r)(c)
                End If
            Next
        Next
    End Sub

    ''' <summary>The value of a cell for the database: DBNull.Value when the cell is empty.</summary>
    Public Function GetDBValue(ByVal position As Position) As Object
        Return m_controller.GetDBValue(position)
    End Function

    ''' <summary>
    ''' Sets the value of a cell from the database (DBNull.Value or Nothing empties it);
    ''' <paramref name="isResult"/> marks a calculated value, <paramref name="isOverWrite"/> one
    ''' the user wrote over (shown in OverWriteBackColor); <paramref name="overflowMessage"/> is the
    ''' screens' text for a value too large for the cell, which the cells here always hold.
    ''' </summary>
    Public Sub SetDBValue(ByVal position As Position, ByVal value As Object, Optional ByVal isResult As Boolean = False, _
                          Optional ByVal isOverWrite As Boolean = False, Optional ByVal overflowMessage As String = Nothing)
        m_inSetValue = True
        Try
            If EditorColors.IsEmpty(value) Then
                Me.Cell(position.Column, position.Row).Value = Nothing
            Else
                Me.Cell(position.Column, position.Row).Value = value
            End If
            If isResult Then
                m_controller.SetResultCell(position, isOverWrite)
            End If
        Finally
            m_inSetValue = False
        End Try
    End Sub

    Protected Overrides Sub OnValueChanged(ByVal e As ValueChangedEventArgs)
        MyBase.OnValueChanged(e)
        If Not m_inSetValue AndAlso m_controller.IsResultCell(e.Position) AndAlso Not m_controller.IsOverWriteCell(e.Position) Then
            m_controller.SetResultCell(e.Position, True)
            RaiseEvent OverWriteCheckedChanged(e.Position)
        End If
    End Sub

End Class

''' <summary>The cell helpers of a JalnorexSheetEx.</summary>
<ClassVersion("1.0.0")>
Public Class SheetController

    Private ReadOnly m_sheet As Sheet
    Private ReadOnly m_errors As New HashSet(Of Long)
    Private ReadOnly m_results As New Dictionary(Of Long, Boolean)
    Private ReadOnly m_writeOnly As New HashSet(Of Long)

    Friend Sub New(ByVal sheet As Sheet)
        m_sheet = sheet
    End Sub

    Public Property IsFocusMoveOnEnter As Boolean = True
    Public Property IsMoveOnTab As Boolean = True
    Public Property IsCellMoveOnTab As Boolean = True

    Private Shared Function Key(ByVal position As Position) As Long
        Return (CLng(position.Row) << 20) Or CLng(position.Column)
    End Function

    Public Function GetDBValue(ByVal position As Position) As Object
        Dim cell As GrapeCity.Win.ElTabelle.Cell = m_sheet.Cell(position.Column, position.Row)
        Dim v As Object = cell.Value
        If EditorColors.IsEmpty(v) OrElse (TypeOf cell.Editor Is GrapeCity.Win.ElTabelle.Editors.SuperiorComboEditor AndAlso IsNumeric(v) AndAlso CInt(v) < 0) Then
            Return DBNull.Value
        End If
        Return v
    End Function

    Public Sub SetDBValue(ByVal position As Position, ByVal value As Object)
        m_sheet.Cell(position.Column, position.Row).Value = If(EditorColors.IsEmpty(value), Nothing, value)
    End Sub

    Public Sub SetCellError(ByVal position As Position)
        m_errors.Add(Key(position))
        m_sheet.Cell(position.Column, position.Row).BackColor = EditorColors.ErrorBackColor
    End Sub

    Public Sub ClearCellError(ByVal position As Position)
        If m_errors.Remove(Key(position)) Then
            m_sheet.Cell(position.Column, position.Row).BackColor = Color.Empty
        End If
    End Sub

    Public Function IsCellError(ByVal position As Position) As Boolean
        Return m_errors.Contains(Key(position))
    End Function

    Public Sub SetCellBackColor(ByVal position As Position, ByVal color As Color)
        m_sheet.Cell(position.Column, position.Row).BackColor = color
    End Sub

    Public Sub SetCellForeColor(ByVal position As Position, ByVal color As Color)
        m_sheet.Cell(position.Column, position.Row).ForeColor = color
    End Sub

    Public Sub SetCellWriteOnly(ByVal position As Position, ByVal value As Boolean)
        If value Then
            m_writeOnly.Add(Key(position))
        Else
            m_writeOnly.Remove(Key(position))
        End If
    End Sub

    Public Function IsCellWriteOnly(ByVal position As Position) As Boolean
        Return m_writeOnly.Contains(Key(position))
    End Function

    ''' <summary>Marks a cell as calculated (<paramref name="isOverWrite"/>: written over by the user).</summary>
    Public Sub SetResultCell(ByVal position As Position, ByVal isOverWrite As Boolean)
        m_results(Key(position)) = isOverWrite
        m_sheet.Cell(position.Column, position.Row).BackColor = If(isOverWrite, UIUtil.OverwriteBackColor, Color.Empty)
    End Sub

    Public Function IsResultCell(ByVal position As Position) As Boolean
        Return m_results.ContainsKey(Key(position))
    End Function

    Public Function IsOverWriteCell(ByVal position As Position) As Boolean
        Dim v As Boolean
        Return m_results.TryGetValue(Key(position), v) AndAlso v
    End Function

    ''' <summary>Clears the error and result marks of every cell.</summary>
    Public Sub InitSheet()
        m_errors.Clear()
        m_results.Clear()
        m_writeOnly.Clear()
    End Sub

    ''' <summary>Drops the marks of cells that are no longer on the sheet.</summary>
    Public Sub InitCell()
        Dim limit As Long = CLng(m_sheet.MaxRows) << 20
        m_errors.RemoveWhere(Function(k) k >= limit)
        For Each k As Long In m_results.Keys.Where(Function(x) x >= limit).ToList()
            m_results.Remove(k)
        Next
    End Sub

    ''' <summary>Empties the rows <paramref name="fromRow"/>–<paramref name="toRow"/>.</summary>
    Public Sub ClearRowsData(Optional ByVal fromRow As Integer = 0, Optional ByVal toRow As Integer = -1)
        If toRow < 0 Then
            toRow = m_sheet.MaxRows - 1
        End If
        If toRow < fromRow Then
            Exit Sub
        End If
        m_sheet.Clear(New Range(0, fromRow, m_sheet.MaxColumns - 1, toRow), DataTransferMode.AllWithValue)
    End Sub

    ''' <summary>Adds a row at the end, laid out like the first row; returns its index.</summary>
    Public Function AddLine() As Integer
        m_sheet.MaxRows += 1
        Dim row As Integer = m_sheet.MaxRows - 1
        If row > 0 Then
            m_sheet.Copy(New Range(0, 0, m_sheet.MaxColumns - 1, 0), New Position(0, row), DataTransferMode.AllWithFormula)
        End If
        Return row
    End Function

    ''' <summary>Copies the values of row <paramref name="fromRow"/> to row <paramref name="toRow"/>.</summary>
    Public Sub CopyLine(ByVal fromRow As Integer, ByVal toRow As Integer)
        m_sheet.Copy(New Range(0, fromRow, m_sheet.MaxColumns - 1, fromRow), New Position(0, toRow), DataTransferMode.AllWithValue)
    End Sub

    ''' <summary>Deletes row <paramref name="row"/>: the rows below move up.</summary>
    Public Sub DeleteLine(ByVal row As Integer)
        If row < m_sheet.MaxRows - 1 Then
            m_sheet.Copy(New Range(0, row + 1, m_sheet.MaxColumns - 1, m_sheet.MaxRows - 1), New Position(0, row), DataTransferMode.AllWithValue)
        End If
        m_sheet.MaxRows -= 1
        InitCell()
    End Sub

    ''' <summary>The cell under the mouse.</summary>
    Public Function GetClickedCell() As Position
        Dim pt As Point = m_sheet.PointToClient(Control.MousePosition)
        Dim range As Range = Nothing
        m_sheet.HitTest(pt, range)
        If range Is Nothing Then
            Return m_sheet.ActivePosition
        End If
        Return New Position(range.LeftColumn, range.TopRow)
    End Function

    ''' <summary>The cell a mouse event of the sheet is over; Position(-1, -1) when it is not over a cell.</summary>
    Public Function GetClickedCell(ByVal e As MouseEventArgs) As Position
        Dim range As Range = Nothing
        If m_sheet.HitTest(e.Location, range) <> SheetArea.Cell Then
            Return New Position(-1, -1)
        End If
        Return New Position(range.LeftColumn, range.TopRow)
    End Function

    ''' <summary>Shows the help of the active cell (the screen's help).</summary>
    Public Sub ShowCellHelp()
        Dim form As FormBase = TryCast(m_sheet.FindForm(), FormBase)
        If form IsNot Nothing Then
            HelpController.Instance.ShowFormHelp(form)
        End If
    End Sub

    ''' <summary>Shows the help topic <paramref name="helpKey"/> of the screen (a sheet, a row or a column of it).</summary>
    Public Sub ShowCellHelp(ByVal helpKey As String)
        Dim form As FormBase = TryCast(m_sheet.FindForm(), FormBase)
        If form IsNot Nothing Then
            HelpController.Instance.ShowTopic(form, helpKey)
        End If
    End Sub

End Class

''' <summary>A sheet of the older kind, with the same helpers.</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexSheet
    Inherits JalnorexSheetEx

End Class

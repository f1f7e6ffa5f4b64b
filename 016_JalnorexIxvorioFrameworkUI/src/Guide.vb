Imports GrapeCity.Win.ElTabelle

''' <summary>
''' A guide: a list of choices (a DataSet's first table) shown under the control or cell being
''' typed in. Enter or a double click chooses the row (GuideClose with the row, True, once the
''' field has the focus again), Escape, the close box or leaving the field closes the guide
''' (GuideClose with Nothing, False).
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexGuide2
    Inherits Component

    ''' <summary>How the column of the same index of the guide is shown (Name is its heading).</summary>
    Public Structure GuideColumnFormat
        Public Name As String
        Public ColumnWidth As Integer
        Public Visible As Boolean
    End Structure

    ''' <summary>Where the guide opens.</summary>
    Public Enum GuidePos
        [Default] = 0
        ArKn = 1
    End Enum

    Public Event GuideClose(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean)

    Private m_popup As Form
    Private m_sheet As JalnorexSheetEx
    Private m_data As DataSet
    ''' <summary>The field the shown guide belongs to (its Leave closes the guide).</summary>
    Private m_field As Control
    ''' <summary>The field and its containers, whose hiding (a page left for another) closes the guide too.</summary>
    Private ReadOnly m_watched As New List(Of Control)

    Public Sub New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        Me.New()
        If container IsNot Nothing Then
            container.Add(Me)
        End If
    End Sub

    Public Property ParentForm As FormBase
    Public Property TargetControl As Control
    Public Property TargetWorkSheet As Sheet
    Public Property TargetWorkSheetPosition As Position
    Public Property NarrowWorkSheetPosition As Position
    Public Property TargetMRowSheet As JalnorexMultiRowSheet
    Public Property TargetMRowSheetPosition As MPosition
    Public Property NarrowMRowSheetPosition As MPosition
    Public Property ColumnFormats As GuideColumnFormat()
    Public Property DataIndexTargetCode As Integer
    Public Property DataIndexTargetName As Integer = 1
    Public Property GuidePosition As GuidePos = GuidePos.Default
    Public Property GuidePositionID As Integer
    Public Property GuideTitle As String
    Public Property GuideViewName As String
    Public Property GuideSize As Size = New Size(320, 240)
    Public Property GuideFormType As Integer
    Public Property IsAddGuide As Boolean
    Public Property IsNarrow As Boolean
    Public Property IsViewConnect As Boolean

    ''' <summary>The font of the guide's list.</summary>
    Public Property Font As Font
        Get
            Return DgdGuide.Font
        End Get
        Set(ByVal value As Font)
            DgdGuide.Font = value
        End Set
    End Property

    ''' <summary>The list of the guide.</summary>
    Public ReadOnly Property DgdGuide As JalnorexSheetEx
        Get
            EnsurePopup()
            Return m_sheet
        End Get
    End Property

    ''' <summary>Shows <paramref name="data"/> in the guide.</summary>
    Public Overridable Sub ShowGuide(ByVal data As DataSet)
        DisplayGuide(data)
    End Sub

    ''' <summary>Fills the guide with the rows of <paramref name="data"/> and shows it.</summary>
    Public Sub DisplayGuide(ByVal data As DataSet)
        m_data = data
        EnsurePopup()
        Dim table As DataTable = If(data Is Nothing OrElse data.Tables.Count = 0, New DataTable(), data.Tables(0))
        Dim columns As List(Of Integer) = VisibleColumns(table)
        m_sheet.Redraw = False
        m_sheet.MaxColumns = System.Math.Max(1, columns.Count)
        m_sheet.MaxRows = table.Rows.Count
        For c As Integer = 0 To columns.Count - 1
            If ColumnFormats IsNot Nothing AndAlso columns(c) < ColumnFormats.Length Then
                m_sheet.Columns(c).Width = ColumnFormats(columns(c)).ColumnWidth
                m_sheet.ColumnHeaders(c).Caption = ColumnFormats(columns(c)).Name
            End If
            For r As Integer = 0 To table.Rows.Count - 1
                m_sheet.Cell(c, r).Value = If(table.Rows(r).IsNull(columns(c)), Nothing, table.Rows(r)(columns(c)).ToString())
            Next
        Next
        m_sheet.Redraw = True
        m_popup.Text = GuideTitle
        m_popup.Size = GuideSize
        Dim anchor As Control = GuideField()
        If anchor IsNot Nothing AndAlso anchor.IsHandleCreated Then
            m_popup.Location = anchor.PointToScreen(New Point(0, anchor.Height))
        End If
        Dim owner As Form = If(CType(ParentForm, Form), If(anchor IsNot Nothing, anchor.FindForm(), Nothing))
        If Not m_popup.Visible Then
            WatchField(anchor)
            If owner IsNot Nothing AndAlso owner.IsHandleCreated Then
                m_popup.Show(owner)
            Else
                m_popup.Show()
            End If
        End If
    End Sub

    ''' <summary>Closes the guide; returns the row of the active cell (Nothing when the guide shows nothing).</summary>
    Public Function DeleteGuide() As DataSet
        Dim selected As DataSet = SelectedRow()
        WatchField(Nothing)
        If m_popup IsNot Nothing AndAlso m_popup.Visible Then
            m_popup.Hide()
        End If
        Return selected
    End Function

    ''' <summary>The control the guide is shown for.</summary>
    Private Function GuideField() As Control
        Return If(TargetControl, If(CType(TargetWorkSheet, Control), TargetMRowSheet))
    End Function

    Private Sub WatchField(ByVal field As Control)
        If m_field IsNot Nothing Then
            RemoveHandler m_field.Leave, AddressOf Field_Leave
        End If
        For Each watched As Control In m_watched
            RemoveHandler watched.VisibleChanged, AddressOf Field_Leave
        Next
        m_watched.Clear()
        m_field = field
        If m_field IsNot Nothing Then
            AddHandler m_field.Leave, AddressOf Field_Leave
        End If
        ' Hiding the field's page raises neither its Leave nor (on Mono) its own VisibleChanged.
        Do While field IsNot Nothing
            AddHandler field.VisibleChanged, AddressOf Field_Leave
            m_watched.Add(field)
            field = field.Parent
        Loop
    End Sub

    ''' <summary>
    ''' The field was left for another field of its screen, or hidden with its page: the guide closes, also
    ''' when its list has the focus (the guide is a form of its own, so going into it raises no Leave).
    ''' </summary>
    Private Sub Field_Leave(ByVal sender As Object, ByVal e As EventArgs)
        If m_popup IsNot Nothing AndAlso m_popup.Visible Then
            DeleteGuide()
            RaiseEvent GuideClose(Nothing, False)
        End If
    End Sub

    Private Function SelectedRow() As DataSet
        If m_sheet Is Nothing OrElse m_data Is Nothing OrElse m_data.Tables.Count = 0 Then
            Return Nothing
        End If
        Dim row As Integer = m_sheet.ActivePosition.Row
        If row < 0 OrElse row >= m_data.Tables(0).Rows.Count Then
            Return Nothing
        End If
        Dim selected As DataSet = m_data.Clone()
        selected.Tables(0).ImportRow(m_data.Tables(0).Rows(row))
        Return selected
    End Function

    Private Function VisibleColumns(ByVal table As DataTable) As List(Of Integer)
        Dim result As New List(Of Integer)
        For i As Integer = 0 To table.Columns.Count - 1
            If ColumnFormats Is Nothing OrElse (i < ColumnFormats.Length AndAlso ColumnFormats(i).Visible) Then
                result.Add(i)
            End If
        Next
        Return result
    End Function

    Private Sub EnsurePopup()
        If m_popup IsNot Nothing Then
            Exit Sub
        End If
        m_popup = New Form()
        m_popup.FormBorderStyle = FormBorderStyle.SizableToolWindow
        m_popup.ShowInTaskbar = False
        m_popup.StartPosition = FormStartPosition.Manual
        m_popup.KeyPreview = True
        m_sheet = New JalnorexSheetEx()
        m_sheet.Dock = DockStyle.Fill
        m_popup.Controls.Add(m_sheet)
        AddHandler m_sheet.DoubleClick, Sub() Choose()
        AddHandler m_popup.KeyDown, AddressOf Popup_KeyDown
        AddHandler m_popup.FormClosing, AddressOf Popup_FormClosing
    End Sub

    Private Sub Popup_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Choose()
        ElseIf e.KeyCode = Keys.Escape Then
            e.Handled = True
            DeleteGuide()
            RaiseEvent GuideClose(Nothing, False)
        End If
    End Sub

    Private Sub Popup_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs)
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            DeleteGuide()
            RaiseEvent GuideClose(Nothing, False)
        End If
    End Sub

    ''' <summary>
    ''' Hands the row of the active cell to GuideClose, after giving the focus back to the field
    ''' from the guide's list (the screens take a choice while their field has the focus).
    ''' </summary>
    Private Sub Choose()
        Dim field As Control = GuideField()
        Dim selected As DataSet = DeleteGuide()
        If selected Is Nothing Then
            Exit Sub
        End If
        If field IsNot Nothing AndAlso field.CanFocus Then
            Dim screen As Form = TryCast(field.TopLevelControl, Form)
            If screen IsNot Nothing Then
                screen.Activate()
            End If
            field.Focus()
        End If
        RaiseEvent GuideClose(selected, True)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso m_popup IsNot Nothing Then
            WatchField(Nothing)
            m_popup.Dispose()
            m_popup = Nothing
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class

' Stand-in for GrapeCity ElTabelle (GrapeCity.Win.ElTabelle), which cannot be had here: WorkBook,
' the container that hosts the sheets of a screen (the first sheet fills it), and the multi-row
' sheet, whose records (MRows) are rows of cells filled from a DataSource or by code.

Imports GrapeCity.Win.ElTabelle.Editors

Namespace GrapeCity.Win.ElTabelle

    Public Class WorkBook
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.ContainerControl, True)
        End Sub

        Public Property AllowTabsResize As Boolean
        Public Property AutoCalculate As Boolean = True
        Public Property KeepHighlighted As Boolean
        Public Property ScrollBars As ScrollBars = ScrollBars.Both
        Public Property ScrollBarStyle As ScrollBarStyle = ScrollBarStyle.System
        Public Property ShowTabs As Boolean
        Public Property SyncFormula As Boolean
        Public Property TabFont As Font
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle

        Public Property Redraw As Boolean
            Get
                Return ActiveSheet Is Nothing OrElse ActiveSheet.Redraw
            End Get
            Set(ByVal value As Boolean)
                For Each s As Sheet In Controls.OfType(Of Sheet)()
                    s.Redraw = value
                Next
            End Set
        End Property

        ''' <summary>The sheet shown (the first one added).</summary>
        Public ReadOnly Property ActiveSheet As Sheet
            Get
                Return Controls.OfType(Of Sheet)().FirstOrDefault()
            End Get
        End Property

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is Sheet Then
                e.Control.Dock = DockStyle.Fill
                e.Control.Visible = e.Control Is ActiveSheet
            End If
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One record of a multi-row sheet: its cells by (column, row inside the record).</summary>
    Public Class MRow
        Private ReadOnly m_sheet As MultiRowSheet
        Private ReadOnly m_index As Integer
        Friend Sub New(ByVal sheet As MultiRowSheet, ByVal index As Integer)
            m_sheet = sheet
            m_index = index
        End Sub
        Default Public ReadOnly Property Item(ByVal column As Integer, ByVal row As Integer) As Cell
            Get
                Return m_sheet.Cell(column, m_index * m_sheet.TemplateRows + row)
            End Get
        End Property
    End Class

    ''' <summary>A sheet of records laid out by a template (one row per record unless the template
    ''' says more); it can be bound to a DataTable through DataSource and DataMember.</summary>
    Public Class MultiRowSheet
        Inherits Sheet

        Private m_template As TemplateData
        Private m_dataSource As Object
        Private m_dataMember As String = ""
        Private ReadOnly m_footers As HeaderCollection

        Public Shadows Event EnterEdit As MEnterEditEventHandler
        Public Event CellDoubleClick As MClickEventHandler

        Public Sub New()
            MyBase.New()
            m_footers = New HeaderCollection(Me)
            MaxRows = 0
            MaxColumns = 3
        End Sub

        Friend ReadOnly Property TemplateRows As Integer
            Get
                Return If(m_template IsNot Nothing AndAlso m_template.Rows > 0, m_template.Rows, 1)
            End Get
        End Property

        ''' <summary>The template resource; a missing one (Nothing) keeps one row per record.</summary>
        Public Shadows Property Data As TemplateData
            Get
                Return m_template
            End Get
            Set(ByVal value As TemplateData)
                If value Is Nothing Then Return
                m_template = value
                If value.Columns > 0 Then MaxColumns = value.Columns
                If value.ColumnWidths IsNot Nothing Then
                    For i As Integer = 0 To value.ColumnWidths.Length - 1
                        Columns(i).Width = value.ColumnWidths(i)
                    Next
                End If
            End Set
        End Property

        Public Property MaxMRows As Integer
            Get
                Return MaxRows \ TemplateRows
            End Get
            Set(ByVal value As Integer)
                MaxRows = value * TemplateRows
            End Set
        End Property

        Public ReadOnly Property RowFooters As HeaderCollection
            Get
                Return m_footers
            End Get
        End Property

        Public Property EditType As EditType = EditType.Normal
        Public Shadows Property ViewMode As MViewMode = MViewMode.Cell

        Public Function GetMRow(ByVal index As Integer) As MRow
            Return New MRow(Me, index)
        End Function

        Public Sub InsertMRow(ByVal index As Integer, ByVal count As Integer)
            InsertRow(index * TemplateRows, count * TemplateRows)
        End Sub

        Public Shadows Property ActivePosition As MPosition
            Get
                Dim p As Position = MyBase.ActivePosition
                Return New MPosition(p.Row \ TemplateRows, p.Column, p.Row Mod TemplateRows)
            End Get
            Set(ByVal value As MPosition)
                If value Is Nothing Then Return
                MyBase.ActivePosition = New Position(value.Column, value.MRow * TemplateRows + value.Row)
            End Set
        End Property

        ''' <summary>The selected records.</summary>
        Public Function GetSelectionRanges() As MRange()
            Dim r As Range = GetBlocks(BlocksType.Selection)(0)
            Return {New MRange(New MPosition(r.TopRow \ TemplateRows, r.LeftColumn, 0), New MPosition(r.BottomRow \ TemplateRows, r.RightColumn, TemplateRows - 1))}
        End Function

        ''' <summary>Selects records (whole records when ViewMode is Row).</summary>
        Public Sub UIReSelection(ByVal range As MRange)
            If range Is Nothing OrElse MaxRows = 0 Then Return
            Dim left As Integer = If(ViewMode = MViewMode.Row, 0, range.First.Column)
            Dim right As Integer = If(ViewMode = MViewMode.Row, Math.Max(0, MaxColumns - 1), range.Last.Column)
            CellRange = New Range(left, range.TopMRow * TemplateRows, right, Math.Min(MaxRows - 1, range.BottomMRow * TemplateRows + TemplateRows - 1))
            UIAction = UIAction.Selection
        End Sub

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                m_dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return m_dataMember
            End Get
            Set(ByVal value As String)
                m_dataMember = If(value, "")
                Bind()
            End Set
        End Property

        ''' <summary>Fills one record per row of the bound table, one column per table column.</summary>
        Private Sub Bind()
            Dim table As DataTable = Nothing
            If TypeOf m_dataSource Is DataSet Then
                Dim ds As DataSet = DirectCast(m_dataSource, DataSet)
                If m_dataMember.Length > 0 AndAlso ds.Tables.Contains(m_dataMember) Then table = ds.Tables(m_dataMember)
            ElseIf TypeOf m_dataSource Is DataTable Then
                table = DirectCast(m_dataSource, DataTable)
            ElseIf TypeOf m_dataSource Is DataView Then
                table = DirectCast(m_dataSource, DataView).ToTable()
            End If
            If table Is Nothing Then Return
            Redraw = False
            MaxMRows = table.Rows.Count
            If table.Columns.Count > MaxColumns Then MaxColumns = table.Columns.Count
            For i As Integer = 0 To table.Rows.Count - 1
                For c As Integer = 0 To table.Columns.Count - 1
                    Dim v As Object = table.Rows(i)(c)
                    GetMRow(i)(c, 0).Value = If(TypeOf v Is DBNull, Nothing, v)
                Next
            Next
            Redraw = True
        End Sub

        Protected Overrides Sub OnEnterEdit(ByVal e As EnterEditEventArgs)
            If EditType = EditType.Disable Then
                e.Cancel = True
                Return
            End If
            MyBase.OnEnterEdit(e)
            Dim me2 As New MEnterEditEventArgs(ActivePosition)
            RaiseEvent EnterEdit(Me, me2)
            If me2.Cancel Then e.Cancel = True
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent CellDoubleClick(Me, New MClickEventArgs(ActivePosition))
        End Sub
    End Class

End Namespace

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CNkyKyuyoCalcData
    ''' <summary>
    ''' Backing field read by the CalcData property, which returns Nothing until this field has been
    ''' assigned.
    ''' </summary>
    Private tableCalcData As CalcDataDataTable

    Public ReadOnly Property CalcData() As CalcDataDataTable
        Get
            Return Me.tableCalcData
        End Get
    End Property

    ''' <summary>
    ''' Shared signature for the four typed row events of CalcDataDataTable. The sender is the
    ''' table, and the argument pairs the typed row with the DataRowAction taken from the base
    ''' event.
    ''' </summary>
    Public Delegate Sub CalcDataRowChangeEventHandler(ByVal sender As Object, ByVal e As CalcDataRowChangeEvent)

    Partial Public Class CalcDataDataTable
        Inherits Global.System.Data.TypedTableBase(Of CalcDataRow)

        ''' <summary>
        ''' TableName is set before InitClass, so setup runs under the final name. BeginInit and
        ''' EndInit bracket that setup as ISupportInitialize expects.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "CalcData"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids. The value always equals
        ''' Rows.Count, including detached rows not being counted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the untyped row at that position to CalcDataRow. An index outside 0 to Count - 1
        ''' makes Rows throw IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As CalcDataRow
            Get
                Return CType(Me.Rows(index), CalcDataRow)
            End Get
        End Property

        Public Event CalcDataRowChanging As CalcDataRowChangeEventHandler

        Public Event CalcDataRowChanged As CalcDataRowChangeEventHandler

        Public Event CalcDataRowDeleting As CalcDataRowChangeEventHandler

        Public Event CalcDataRowDeleted As CalcDataRowChangeEventHandler

        ''' <summary>
        ''' Expects a detached row from NewCalcDataRow. Rows.Add throws ArgumentException for a row
        ''' already in this or another table. Adding fires OnRowChanging and OnRowChanged below with
        ''' Action Add.
        ''' </summary>
        Public Overloads Sub AddCalcDataRow(ByVal row As CalcDataRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The cast holds because base Clone builds the copy through CreateInstance. InitVars then
        ''' runs on the copy so its cached members refer to the copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CalcDataDataTable = CType(MyBase.Clone(), CalcDataDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls this when it needs a new table of the same kind, such as in Clone, so
        ''' copies keep the typed class.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CalcDataDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The row stays
        ''' detached until AddCalcDataRow.
        ''' </summary>
        Public Function NewCalcDataRow() As CalcDataRow
            Return CType(Me.NewRow(), CalcDataRow)
        End Function

        ''' <summary>
        ''' This hook is why every row this table creates is a CalcDataRow rather than a plain
        ''' DataRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CalcDataRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CalcDataRow)
        End Function

        ''' <summary>
        ''' The base call runs first, so untyped RowChanged handlers see the change before the typed
        ''' CalcDataRowChanged handlers do. The other three overrides keep the same order.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CalcDataRowChanged(Me, New CalcDataRowChangeEvent(CType(e.Row, CalcDataRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CalcDataRowChanging(Me, New CalcDataRowChangeEvent(CType(e.Row, CalcDataRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CalcDataRowDeleted(Me, New CalcDataRowChangeEvent(CType(e.Row, CalcDataRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CalcDataRowDeleting(Me, New CalcDataRowChangeEvent(CType(e.Row, CalcDataRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove drops the row from the collection outright. It does not leave it in the
        ''' Deleted state that Delete would.
        ''' </summary>
        Public Sub RemoveCalcDataRow(ByVal row As CalcDataRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class CalcDataRow
        Inherits Global.System.Data.DataRow

        Private tableCalcData As CalcDataDataTable

        ''' <summary>
        ''' Friend keeps construction inside the assembly, via NewRowFromBuilder. The builder has
        ''' already attached the table, so Me.Table casts to the typed table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCalcData = CType(Me.Table, CalcDataDataTable)
        End Sub

    End Class

    Partial Public Class CalcDataRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As CalcDataRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The arguments are fixed at construction; Row and Action only read them back.
        ''' </summary>
        Public Sub New(ByVal row As CalcDataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CalcDataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

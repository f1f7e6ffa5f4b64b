' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyTextConvertShoriChoiceUpdateData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyTextConvertShoriChoiceUpdate As T_NkyTextConvertShoriChoiceUpdateDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyTextConvertShoriChoiceUpdate() As T_NkyTextConvertShoriChoiceUpdateDataTable
        Get
            Return Me.tableT_NkyTextConvertShoriChoiceUpdate
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyTextConvertShoriChoiceUpdateData = CType(MyBase.Clone(), NkyTextConvertShoriChoiceUpdateData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyTextConvertShoriChoiceUpdate = CType(MyBase.Tables("T_NkyTextConvertShoriChoiceUpdate"), T_NkyTextConvertShoriChoiceUpdateDataTable)
        If Me.tableT_NkyTextConvertShoriChoiceUpdate IsNot Nothing Then
            Me.tableT_NkyTextConvertShoriChoiceUpdate.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyTextConvertShoriChoiceUpdateData"
        Me.tableT_NkyTextConvertShoriChoiceUpdate = New T_NkyTextConvertShoriChoiceUpdateDataTable()
        MyBase.Tables.Add(Me.tableT_NkyTextConvertShoriChoiceUpdate)
    End Sub

    Public Delegate Sub T_NkyTextConvertShoriChoiceUpdateRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyTextConvertShoriChoiceUpdateRowChangeEvent)

    Partial Public Class T_NkyTextConvertShoriChoiceUpdateDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyTextConvertShoriChoiceUpdateRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyTextConvertShoriChoiceUpdate"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyTextConvertShoriChoiceUpdateRow
            Get
                Return CType(Me.Rows(index), T_NkyTextConvertShoriChoiceUpdateRow)
            End Get
        End Property

        Public Event T_NkyTextConvertShoriChoiceUpdateRowChanging As T_NkyTextConvertShoriChoiceUpdateRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceUpdateRowChanged As T_NkyTextConvertShoriChoiceUpdateRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceUpdateRowDeleting As T_NkyTextConvertShoriChoiceUpdateRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceUpdateRowDeleted As T_NkyTextConvertShoriChoiceUpdateRowChangeEventHandler

        Public Overloads Sub AddT_NkyTextConvertShoriChoiceUpdateRow(ByVal row As T_NkyTextConvertShoriChoiceUpdateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyTextConvertShoriChoiceUpdateDataTable = CType(MyBase.Clone(), T_NkyTextConvertShoriChoiceUpdateDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyTextConvertShoriChoiceUpdateDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewT_NkyTextConvertShoriChoiceUpdateRow() As T_NkyTextConvertShoriChoiceUpdateRow
            Return CType(Me.NewRow(), T_NkyTextConvertShoriChoiceUpdateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyTextConvertShoriChoiceUpdateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyTextConvertShoriChoiceUpdateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyTextConvertShoriChoiceUpdateRowChanged(Me, New T_NkyTextConvertShoriChoiceUpdateRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceUpdateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyTextConvertShoriChoiceUpdateRowChanging(Me, New T_NkyTextConvertShoriChoiceUpdateRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceUpdateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyTextConvertShoriChoiceUpdateRowDeleted(Me, New T_NkyTextConvertShoriChoiceUpdateRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceUpdateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyTextConvertShoriChoiceUpdateRowDeleting(Me, New T_NkyTextConvertShoriChoiceUpdateRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceUpdateRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyTextConvertShoriChoiceUpdateRow(ByVal row As T_NkyTextConvertShoriChoiceUpdateRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceUpdateRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyTextConvertShoriChoiceUpdate As T_NkyTextConvertShoriChoiceUpdateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyTextConvertShoriChoiceUpdate = CType(Me.Table, T_NkyTextConvertShoriChoiceUpdateDataTable)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceUpdateRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyTextConvertShoriChoiceUpdateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyTextConvertShoriChoiceUpdateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyTextConvertShoriChoiceUpdateRow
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

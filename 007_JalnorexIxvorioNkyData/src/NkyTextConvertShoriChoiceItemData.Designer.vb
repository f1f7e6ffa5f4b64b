' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyTextConvertShoriChoiceItemData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyTextConvertShoriChoiceItem As T_NkyTextConvertShoriChoiceItemDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyTextConvertShoriChoiceItem() As T_NkyTextConvertShoriChoiceItemDataTable
        Get
            Return Me.tableT_NkyTextConvertShoriChoiceItem
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyTextConvertShoriChoiceItemData = CType(MyBase.Clone(), NkyTextConvertShoriChoiceItemData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyTextConvertShoriChoiceItem = CType(MyBase.Tables("T_NkyTextConvertShoriChoiceItem"), T_NkyTextConvertShoriChoiceItemDataTable)
        If Me.tableT_NkyTextConvertShoriChoiceItem IsNot Nothing Then
            Me.tableT_NkyTextConvertShoriChoiceItem.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyTextConvertShoriChoiceItemData"
        Me.tableT_NkyTextConvertShoriChoiceItem = New T_NkyTextConvertShoriChoiceItemDataTable()
        MyBase.Tables.Add(Me.tableT_NkyTextConvertShoriChoiceItem)
    End Sub

    Public Delegate Sub T_NkyTextConvertShoriChoiceItemRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyTextConvertShoriChoiceItemRowChangeEvent)

    Partial Public Class T_NkyTextConvertShoriChoiceItemDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyTextConvertShoriChoiceItemRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyTextConvertShoriChoiceItem"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyTextConvertShoriChoiceItemRow
            Get
                Return CType(Me.Rows(index), T_NkyTextConvertShoriChoiceItemRow)
            End Get
        End Property

        Public Event T_NkyTextConvertShoriChoiceItemRowChanging As T_NkyTextConvertShoriChoiceItemRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceItemRowChanged As T_NkyTextConvertShoriChoiceItemRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceItemRowDeleting As T_NkyTextConvertShoriChoiceItemRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceItemRowDeleted As T_NkyTextConvertShoriChoiceItemRowChangeEventHandler

        Public Overloads Sub AddT_NkyTextConvertShoriChoiceItemRow(ByVal row As T_NkyTextConvertShoriChoiceItemRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyTextConvertShoriChoiceItemDataTable = CType(MyBase.Clone(), T_NkyTextConvertShoriChoiceItemDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyTextConvertShoriChoiceItemDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewT_NkyTextConvertShoriChoiceItemRow() As T_NkyTextConvertShoriChoiceItemRow
            Return CType(Me.NewRow(), T_NkyTextConvertShoriChoiceItemRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyTextConvertShoriChoiceItemRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyTextConvertShoriChoiceItemRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyTextConvertShoriChoiceItemRowChanged(Me, New T_NkyTextConvertShoriChoiceItemRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceItemRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyTextConvertShoriChoiceItemRowChanging(Me, New T_NkyTextConvertShoriChoiceItemRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceItemRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyTextConvertShoriChoiceItemRowDeleted(Me, New T_NkyTextConvertShoriChoiceItemRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceItemRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyTextConvertShoriChoiceItemRowDeleting(Me, New T_NkyTextConvertShoriChoiceItemRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceItemRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyTextConvertShoriChoiceItemRow(ByVal row As T_NkyTextConvertShoriChoiceItemRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceItemRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyTextConvertShoriChoiceItem As T_NkyTextConvertShoriChoiceItemDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyTextConvertShoriChoiceItem = CType(Me.Table, T_NkyTextConvertShoriChoiceItemDataTable)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceItemRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyTextConvertShoriChoiceItemRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyTextConvertShoriChoiceItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyTextConvertShoriChoiceItemRow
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

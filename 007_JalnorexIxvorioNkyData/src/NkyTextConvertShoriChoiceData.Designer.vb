' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyTextConvertShoriChoiceData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyTextConvertShoriChoice As T_NkyTextConvertShoriChoiceDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyTextConvertShoriChoice() As T_NkyTextConvertShoriChoiceDataTable
        Get
            Return Me.tableT_NkyTextConvertShoriChoice
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyTextConvertShoriChoiceData = CType(MyBase.Clone(), NkyTextConvertShoriChoiceData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyTextConvertShoriChoice = CType(MyBase.Tables("T_NkyTextConvertShoriChoice"), T_NkyTextConvertShoriChoiceDataTable)
        If Me.tableT_NkyTextConvertShoriChoice IsNot Nothing Then
            Me.tableT_NkyTextConvertShoriChoice.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyTextConvertShoriChoiceData"
        Me.tableT_NkyTextConvertShoriChoice = New T_NkyTextConvertShoriChoiceDataTable()
        MyBase.Tables.Add(Me.tableT_NkyTextConvertShoriChoice)
    End Sub

    Public Delegate Sub T_NkyTextConvertShoriChoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyTextConvertShoriChoiceRowChangeEvent)

    Partial Public Class T_NkyTextConvertShoriChoiceDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyTextConvertShoriChoiceRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyTextConvertShoriChoice"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyTextConvertShoriChoiceRow
            Get
                Return CType(Me.Rows(index), T_NkyTextConvertShoriChoiceRow)
            End Get
        End Property

        Public Event T_NkyTextConvertShoriChoiceRowChanging As T_NkyTextConvertShoriChoiceRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceRowChanged As T_NkyTextConvertShoriChoiceRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceRowDeleting As T_NkyTextConvertShoriChoiceRowChangeEventHandler

        Public Event T_NkyTextConvertShoriChoiceRowDeleted As T_NkyTextConvertShoriChoiceRowChangeEventHandler

        Public Overloads Sub AddT_NkyTextConvertShoriChoiceRow(ByVal row As T_NkyTextConvertShoriChoiceRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyTextConvertShoriChoiceDataTable = CType(MyBase.Clone(), T_NkyTextConvertShoriChoiceDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyTextConvertShoriChoiceDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewT_NkyTextConvertShoriChoiceRow() As T_NkyTextConvertShoriChoiceRow
            Return CType(Me.NewRow(), T_NkyTextConvertShoriChoiceRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyTextConvertShoriChoiceRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyTextConvertShoriChoiceRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyTextConvertShoriChoiceRowChanged(Me, New T_NkyTextConvertShoriChoiceRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyTextConvertShoriChoiceRowChanging(Me, New T_NkyTextConvertShoriChoiceRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyTextConvertShoriChoiceRowDeleted(Me, New T_NkyTextConvertShoriChoiceRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyTextConvertShoriChoiceRowDeleting(Me, New T_NkyTextConvertShoriChoiceRowChangeEvent(CType(e.Row, T_NkyTextConvertShoriChoiceRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyTextConvertShoriChoiceRow(ByVal row As T_NkyTextConvertShoriChoiceRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyTextConvertShoriChoice As T_NkyTextConvertShoriChoiceDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyTextConvertShoriChoice = CType(Me.Table, T_NkyTextConvertShoriChoiceDataTable)
        End Sub

    End Class

    Partial Public Class T_NkyTextConvertShoriChoiceRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyTextConvertShoriChoiceRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyTextConvertShoriChoiceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyTextConvertShoriChoiceRow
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

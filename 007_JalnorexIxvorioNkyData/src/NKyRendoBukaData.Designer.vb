' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NKyRendoBukaData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoBuka As C_NKyRendoBukaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoBuka() As C_NKyRendoBukaDataTable
        Get
            Return Me.tableC_NKyRendoBuka
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NKyRendoBukaData = CType(MyBase.Clone(), NKyRendoBukaData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoBuka = CType(MyBase.Tables("C_NKyRendoBuka"), C_NKyRendoBukaDataTable)
        If Me.tableC_NKyRendoBuka IsNot Nothing Then
            Me.tableC_NKyRendoBuka.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NKyRendoBukaData"
        Me.tableC_NKyRendoBuka = New C_NKyRendoBukaDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoBuka)
    End Sub

    Public Delegate Sub C_NKyRendoBukaRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoBukaRowChangeEvent)

    Partial Public Class C_NKyRendoBukaDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoBukaRow)

        Private columnBukaName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoBuka"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BukaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaName
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoBukaRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoBukaRow)
            End Get
        End Property

        Public Event C_NKyRendoBukaRowChanging As C_NKyRendoBukaRowChangeEventHandler

        Public Event C_NKyRendoBukaRowChanged As C_NKyRendoBukaRowChangeEventHandler

        Public Event C_NKyRendoBukaRowDeleting As C_NKyRendoBukaRowChangeEventHandler

        Public Event C_NKyRendoBukaRowDeleted As C_NKyRendoBukaRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoBukaRow(ByVal row As C_NKyRendoBukaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoBukaDataTable = CType(MyBase.Clone(), C_NKyRendoBukaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoBukaDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBukaName = MyBase.Columns("BukaName")
        End Sub

        Private Sub InitClass()
            Me.columnBukaName = New Global.System.Data.DataColumn("BukaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaName)
        End Sub

        Public Function NewC_NKyRendoBukaRow() As C_NKyRendoBukaRow
            Return CType(Me.NewRow(), C_NKyRendoBukaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoBukaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoBukaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoBukaRowChanged(Me, New C_NKyRendoBukaRowChangeEvent(CType(e.Row, C_NKyRendoBukaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoBukaRowChanging(Me, New C_NKyRendoBukaRowChangeEvent(CType(e.Row, C_NKyRendoBukaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoBukaRowDeleted(Me, New C_NKyRendoBukaRowChangeEvent(CType(e.Row, C_NKyRendoBukaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoBukaRowDeleting(Me, New C_NKyRendoBukaRowChangeEvent(CType(e.Row, C_NKyRendoBukaRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoBukaRow(ByVal row As C_NKyRendoBukaRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoBukaRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoBuka As C_NKyRendoBukaDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoBuka = CType(Me.Table, C_NKyRendoBukaDataTable)
        End Sub

        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BukaName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBukaNameNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName)
        End Function

        Public Sub SetBukaNameNull()
            Me(Me.tableC_NKyRendoBuka.BukaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoBukaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoBukaRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoBukaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoBukaRow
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

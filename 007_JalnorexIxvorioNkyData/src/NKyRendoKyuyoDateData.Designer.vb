' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NKyRendoKyuyoDateData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoKyuyoDate As C_NKyRendoKyuyoDateDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoKyuyoDate() As C_NKyRendoKyuyoDateDataTable
        Get
            Return Me.tableC_NKyRendoKyuyoDate
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NKyRendoKyuyoDateData = CType(MyBase.Clone(), NKyRendoKyuyoDateData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoKyuyoDate = CType(MyBase.Tables("C_NKyRendoKyuyoDate"), C_NKyRendoKyuyoDateDataTable)
        If Me.tableC_NKyRendoKyuyoDate IsNot Nothing Then
            Me.tableC_NKyRendoKyuyoDate.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NKyRendoKyuyoDateData"
        Me.tableC_NKyRendoKyuyoDate = New C_NKyRendoKyuyoDateDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoKyuyoDate)
    End Sub

    Public Delegate Sub C_NKyRendoKyuyoDateRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoKyuyoDateRowChangeEvent)

    Partial Public Class C_NKyRendoKyuyoDateDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoKyuyoDateRow)

        Private columnKyuyoShoyoKbn As Global.System.Data.DataColumn

        Private columnShikyuName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoKyuyoDate"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KyuyoShoyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShoyoKbn
            End Get
        End Property

        Public ReadOnly Property ShikyuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuName
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoKyuyoDateRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoKyuyoDateRow)
            End Get
        End Property

        Public Event C_NKyRendoKyuyoDateRowChanging As C_NKyRendoKyuyoDateRowChangeEventHandler

        Public Event C_NKyRendoKyuyoDateRowChanged As C_NKyRendoKyuyoDateRowChangeEventHandler

        Public Event C_NKyRendoKyuyoDateRowDeleting As C_NKyRendoKyuyoDateRowChangeEventHandler

        Public Event C_NKyRendoKyuyoDateRowDeleted As C_NKyRendoKyuyoDateRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoKyuyoDateRow(ByVal row As C_NKyRendoKyuyoDateRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NKyRendoKyuyoDateRow(ByVal pKyuyoShoyoKbn As String, ByVal pShikyuName As String) As C_NKyRendoKyuyoDateRow
            Dim rowC_NKyRendoKyuyoDateRow As C_NKyRendoKyuyoDateRow = CType(Me.NewRow(), C_NKyRendoKyuyoDateRow)
            rowC_NKyRendoKyuyoDateRow.ItemArray = New Object() {pKyuyoShoyoKbn, pShikyuName}
            Me.Rows.Add(rowC_NKyRendoKyuyoDateRow)
            Return rowC_NKyRendoKyuyoDateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoKyuyoDateDataTable = CType(MyBase.Clone(), C_NKyRendoKyuyoDateDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoKyuyoDateDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKyuyoShoyoKbn = MyBase.Columns("KyuyoShoyoKbn")
            Me.columnShikyuName = MyBase.Columns("ShikyuName")
        End Sub

        Private Sub InitClass()
            Me.columnKyuyoShoyoKbn = New Global.System.Data.DataColumn("KyuyoShoyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShoyoKbn)
            Me.columnShikyuName = New Global.System.Data.DataColumn("ShikyuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuName)
        End Sub

        Public Function NewC_NKyRendoKyuyoDateRow() As C_NKyRendoKyuyoDateRow
            Return CType(Me.NewRow(), C_NKyRendoKyuyoDateRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoKyuyoDateRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoKyuyoDateRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoKyuyoDateRowChanged(Me, New C_NKyRendoKyuyoDateRowChangeEvent(CType(e.Row, C_NKyRendoKyuyoDateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoKyuyoDateRowChanging(Me, New C_NKyRendoKyuyoDateRowChangeEvent(CType(e.Row, C_NKyRendoKyuyoDateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoKyuyoDateRowDeleted(Me, New C_NKyRendoKyuyoDateRowChangeEvent(CType(e.Row, C_NKyRendoKyuyoDateRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoKyuyoDateRowDeleting(Me, New C_NKyRendoKyuyoDateRowChangeEvent(CType(e.Row, C_NKyRendoKyuyoDateRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoKyuyoDateRow(ByVal row As C_NKyRendoKyuyoDateRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoKyuyoDateRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoKyuyoDate As C_NKyRendoKyuyoDateDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoKyuyoDate = CType(Me.Table, C_NKyRendoKyuyoDateDataTable)
        End Sub

        Public Property NKyuyoShoyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShoyoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuName() As Object
            Get
                Return Me(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKyuyoShoyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName)
        End Function

        Public Sub SetKyuyoShoyoKbnNull()
            Me(Me.tableC_NKyRendoKyuyoDate.KyuyoShoyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuNameNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName)
        End Function

        Public Sub SetShikyuNameNull()
            Me(Me.tableC_NKyRendoKyuyoDate.ShikyuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoKyuyoDateRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoKyuyoDateRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoKyuyoDateRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoKyuyoDateRow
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

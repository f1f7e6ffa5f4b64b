' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyTashokuShainInfoData
    Inherits Global.System.Data.DataSet

    Private tableC_NkyTashokuShainInfo As C_NkyTashokuShainInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NkyTashokuShainInfo() As C_NkyTashokuShainInfoDataTable
        Get
            Return Me.tableC_NkyTashokuShainInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyTashokuShainInfoData = CType(MyBase.Clone(), NkyTashokuShainInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NkyTashokuShainInfo = CType(MyBase.Tables("C_NkyTashokuShainInfo"), C_NkyTashokuShainInfoDataTable)
        If Me.tableC_NkyTashokuShainInfo IsNot Nothing Then
            Me.tableC_NkyTashokuShainInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyTashokuShainInfoData"
        Me.tableC_NkyTashokuShainInfo = New C_NkyTashokuShainInfoDataTable()
        MyBase.Tables.Add(Me.tableC_NkyTashokuShainInfo)
    End Sub

    Public Delegate Sub C_NkyTashokuShainInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyTashokuShainInfoRowChangeEvent)

    Partial Public Class C_NkyTashokuShainInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyTashokuShainInfoRow)

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnMeisaiCount As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyTashokuShainInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property MeisaiCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiCount
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NkyTashokuShainInfoRow
            Get
                Return CType(Me.Rows(index), C_NkyTashokuShainInfoRow)
            End Get
        End Property

        Public Event C_NkyTashokuShainInfoRowChanging As C_NkyTashokuShainInfoRowChangeEventHandler

        Public Event C_NkyTashokuShainInfoRowChanged As C_NkyTashokuShainInfoRowChangeEventHandler

        Public Event C_NkyTashokuShainInfoRowDeleting As C_NkyTashokuShainInfoRowChangeEventHandler

        Public Event C_NkyTashokuShainInfoRowDeleted As C_NkyTashokuShainInfoRowChangeEventHandler

        Public Overloads Sub AddC_NkyTashokuShainInfoRow(ByVal row As C_NkyTashokuShainInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NkyTashokuShainInfoRow(ByVal pKanriID As Integer, ByVal pMeisaiCount As Integer) As C_NkyTashokuShainInfoRow
            Dim rowC_NkyTashokuShainInfoRow As C_NkyTashokuShainInfoRow = CType(Me.NewRow(), C_NkyTashokuShainInfoRow)
            rowC_NkyTashokuShainInfoRow.ItemArray = New Object() {pKanriID, pMeisaiCount}
            Me.Rows.Add(rowC_NkyTashokuShainInfoRow)
            Return rowC_NkyTashokuShainInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyTashokuShainInfoDataTable = CType(MyBase.Clone(), C_NkyTashokuShainInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyTashokuShainInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnMeisaiCount = MyBase.Columns("MeisaiCount")
        End Sub

        Private Sub InitClass()
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnMeisaiCount = New Global.System.Data.DataColumn("MeisaiCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiCount)
        End Sub

        Public Function NewC_NkyTashokuShainInfoRow() As C_NkyTashokuShainInfoRow
            Return CType(Me.NewRow(), C_NkyTashokuShainInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyTashokuShainInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyTashokuShainInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NkyTashokuShainInfoRowChanged(Me, New C_NkyTashokuShainInfoRowChangeEvent(CType(e.Row, C_NkyTashokuShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NkyTashokuShainInfoRowChanging(Me, New C_NkyTashokuShainInfoRowChangeEvent(CType(e.Row, C_NkyTashokuShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NkyTashokuShainInfoRowDeleted(Me, New C_NkyTashokuShainInfoRowChangeEvent(CType(e.Row, C_NkyTashokuShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NkyTashokuShainInfoRowDeleting(Me, New C_NkyTashokuShainInfoRowChangeEvent(CType(e.Row, C_NkyTashokuShainInfoRow), e.Action))
        End Sub

        Public Sub RemoveC_NkyTashokuShainInfoRow(ByVal row As C_NkyTashokuShainInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NkyTashokuShainInfoRow
        Inherits Global.System.Data.DataRow

        Private tableC_NkyTashokuShainInfo As C_NkyTashokuShainInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyTashokuShainInfo = CType(Me.Table, C_NkyTashokuShainInfoDataTable)
        End Sub

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMeisaiCount() As Object
            Get
                Return Me(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName) = value
            End Set
        End Property

        Public Property MeisaiCount() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableC_NkyTashokuShainInfo.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMeisaiCountNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName)
        End Function

        Public Sub SetMeisaiCountNull()
            Me(Me.tableC_NkyTashokuShainInfo.MeisaiCountColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NkyTashokuShainInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NkyTashokuShainInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NkyTashokuShainInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NkyTashokuShainInfoRow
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

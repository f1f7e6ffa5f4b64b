' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyNyushaMaeShainInfoData
    Inherits Global.System.Data.DataSet

    Private tableC_NkyNyushaMaeShainInfo As C_NkyNyushaMaeShainInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NkyNyushaMaeShainInfo() As C_NkyNyushaMaeShainInfoDataTable
        Get
            Return Me.tableC_NkyNyushaMaeShainInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyNyushaMaeShainInfoData = CType(MyBase.Clone(), NkyNyushaMaeShainInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NkyNyushaMaeShainInfo = CType(MyBase.Tables("C_NkyNyushaMaeShainInfo"), C_NkyNyushaMaeShainInfoDataTable)
        If Me.tableC_NkyNyushaMaeShainInfo IsNot Nothing Then
            Me.tableC_NkyNyushaMaeShainInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyNyushaMaeShainInfoData"
        Me.tableC_NkyNyushaMaeShainInfo = New C_NkyNyushaMaeShainInfoDataTable()
        MyBase.Tables.Add(Me.tableC_NkyNyushaMaeShainInfo)
    End Sub

    Public Delegate Sub C_NkyNyushaMaeShainInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyNyushaMaeShainInfoRowChangeEvent)

    Partial Public Class C_NkyNyushaMaeShainInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyNyushaMaeShainInfoRow)

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnMeisaiCount As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyNyushaMaeShainInfo"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NkyNyushaMaeShainInfoRow
            Get
                Return CType(Me.Rows(index), C_NkyNyushaMaeShainInfoRow)
            End Get
        End Property

        Public Event C_NkyNyushaMaeShainInfoRowChanging As C_NkyNyushaMaeShainInfoRowChangeEventHandler

        Public Event C_NkyNyushaMaeShainInfoRowChanged As C_NkyNyushaMaeShainInfoRowChangeEventHandler

        Public Event C_NkyNyushaMaeShainInfoRowDeleting As C_NkyNyushaMaeShainInfoRowChangeEventHandler

        Public Event C_NkyNyushaMaeShainInfoRowDeleted As C_NkyNyushaMaeShainInfoRowChangeEventHandler

        Public Overloads Sub AddC_NkyNyushaMaeShainInfoRow(ByVal row As C_NkyNyushaMaeShainInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NkyNyushaMaeShainInfoRow(ByVal pKanriID As Integer, ByVal pMeisaiCount As Integer) As C_NkyNyushaMaeShainInfoRow
            Dim rowC_NkyNyushaMaeShainInfoRow As C_NkyNyushaMaeShainInfoRow = CType(Me.NewRow(), C_NkyNyushaMaeShainInfoRow)
            rowC_NkyNyushaMaeShainInfoRow.ItemArray = New Object() {pKanriID, pMeisaiCount}
            Me.Rows.Add(rowC_NkyNyushaMaeShainInfoRow)
            Return rowC_NkyNyushaMaeShainInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyNyushaMaeShainInfoDataTable = CType(MyBase.Clone(), C_NkyNyushaMaeShainInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyNyushaMaeShainInfoDataTable()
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

        Public Function NewC_NkyNyushaMaeShainInfoRow() As C_NkyNyushaMaeShainInfoRow
            Return CType(Me.NewRow(), C_NkyNyushaMaeShainInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyNyushaMaeShainInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyNyushaMaeShainInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NkyNyushaMaeShainInfoRowChanged(Me, New C_NkyNyushaMaeShainInfoRowChangeEvent(CType(e.Row, C_NkyNyushaMaeShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NkyNyushaMaeShainInfoRowChanging(Me, New C_NkyNyushaMaeShainInfoRowChangeEvent(CType(e.Row, C_NkyNyushaMaeShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NkyNyushaMaeShainInfoRowDeleted(Me, New C_NkyNyushaMaeShainInfoRowChangeEvent(CType(e.Row, C_NkyNyushaMaeShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NkyNyushaMaeShainInfoRowDeleting(Me, New C_NkyNyushaMaeShainInfoRowChangeEvent(CType(e.Row, C_NkyNyushaMaeShainInfoRow), e.Action))
        End Sub

        Public Sub RemoveC_NkyNyushaMaeShainInfoRow(ByVal row As C_NkyNyushaMaeShainInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NkyNyushaMaeShainInfoRow
        Inherits Global.System.Data.DataRow

        Private tableC_NkyNyushaMaeShainInfo As C_NkyNyushaMaeShainInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyNyushaMaeShainInfo = CType(Me.Table, C_NkyNyushaMaeShainInfoDataTable)
        End Sub

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMeisaiCount() As Object
            Get
                Return Me(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName) = value
            End Set
        End Property

        Public Property MeisaiCount() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableC_NkyNyushaMaeShainInfo.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMeisaiCountNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName)
        End Function

        Public Sub SetMeisaiCountNull()
            Me(Me.tableC_NkyNyushaMaeShainInfo.MeisaiCountColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NkyNyushaMaeShainInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NkyNyushaMaeShainInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NkyNyushaMaeShainInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NkyNyushaMaeShainInfoRow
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

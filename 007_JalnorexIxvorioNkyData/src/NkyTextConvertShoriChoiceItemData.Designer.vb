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

        Private columnDataKoumokuColumn As Global.System.Data.DataColumn

        Private columnDataKoumokuID As Global.System.Data.DataColumn

        Private columnDataKoumokuKbn As Global.System.Data.DataColumn

        Private columnDataKoumokuTable As Global.System.Data.DataColumn

        Private columnDataKoumokuUpdateFlg As Global.System.Data.DataColumn

        Private columnDataListMeisaiID As Global.System.Data.DataColumn

        Private columnDataSubKoumokuID As Global.System.Data.DataColumn

        Private columnDataKoumokuName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyTextConvertShoriChoiceItem"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property DataKoumokuColumnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuColumn
            End Get
        End Property

        Public ReadOnly Property DataKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property DataKoumokuTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuTable
            End Get
        End Property

        Public ReadOnly Property DataKoumokuUpdateFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuUpdateFlg
            End Get
        End Property

        Public ReadOnly Property DataListMeisaiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataListMeisaiID
            End Get
        End Property

        Public ReadOnly Property DataSubKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSubKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataKoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuName
            End Get
        End Property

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

        Public Overloads Function AddT_NkyTextConvertShoriChoiceItemRow(ByVal pDataKoumokuColumn As String, ByVal pDataKoumokuID As Integer, ByVal pDataKoumokuKbn As String, ByVal pDataKoumokuTable As String, ByVal pDataKoumokuUpdateFlg As Boolean, ByVal pDataListMeisaiID As Integer, ByVal pDataSubKoumokuID As Integer, ByVal pDataKoumokuName As String) As T_NkyTextConvertShoriChoiceItemRow
            Dim rowT_NkyTextConvertShoriChoiceItemRow As T_NkyTextConvertShoriChoiceItemRow = CType(Me.NewRow(), T_NkyTextConvertShoriChoiceItemRow)
            rowT_NkyTextConvertShoriChoiceItemRow.ItemArray = New Object() {pDataKoumokuColumn, pDataKoumokuID, pDataKoumokuKbn, pDataKoumokuTable, pDataKoumokuUpdateFlg, pDataListMeisaiID, pDataSubKoumokuID, pDataKoumokuName}
            Me.Rows.Add(rowT_NkyTextConvertShoriChoiceItemRow)
            Return rowT_NkyTextConvertShoriChoiceItemRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyTextConvertShoriChoiceItemDataTable = CType(MyBase.Clone(), T_NkyTextConvertShoriChoiceItemDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyTextConvertShoriChoiceItemDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDataKoumokuColumn = MyBase.Columns("DataKoumokuColumn")
            Me.columnDataKoumokuID = MyBase.Columns("DataKoumokuID")
            Me.columnDataKoumokuKbn = MyBase.Columns("DataKoumokuKbn")
            Me.columnDataKoumokuTable = MyBase.Columns("DataKoumokuTable")
            Me.columnDataKoumokuUpdateFlg = MyBase.Columns("DataKoumokuUpdateFlg")
            Me.columnDataListMeisaiID = MyBase.Columns("DataListMeisaiID")
            Me.columnDataSubKoumokuID = MyBase.Columns("DataSubKoumokuID")
            Me.columnDataKoumokuName = MyBase.Columns("DataKoumokuName")
        End Sub

        Private Sub InitClass()
            Me.columnDataKoumokuColumn = New Global.System.Data.DataColumn("DataKoumokuColumn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuColumn)
            Me.columnDataKoumokuID = New Global.System.Data.DataColumn("DataKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuID)
            Me.columnDataKoumokuKbn = New Global.System.Data.DataColumn("DataKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuKbn)
            Me.columnDataKoumokuTable = New Global.System.Data.DataColumn("DataKoumokuTable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuTable)
            Me.columnDataKoumokuUpdateFlg = New Global.System.Data.DataColumn("DataKoumokuUpdateFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuUpdateFlg)
            Me.columnDataListMeisaiID = New Global.System.Data.DataColumn("DataListMeisaiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataListMeisaiID)
            Me.columnDataSubKoumokuID = New Global.System.Data.DataColumn("DataSubKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSubKoumokuID)
            Me.columnDataKoumokuName = New Global.System.Data.DataColumn("DataKoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuName)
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

        Public Property NDataKoumokuColumn() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuColumn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuTable() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuTable() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuUpdateFlg() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuUpdateFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataListMeisaiID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataListMeisaiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataSubKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataSubKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuName() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsDataKoumokuColumnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuColumnNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuColumnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuKbnNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuTableNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuTableNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuTableColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuUpdateFlgNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuUpdateFlgNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuUpdateFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataListMeisaiIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName)
        End Function

        Public Sub SetDataListMeisaiIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataListMeisaiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataSubKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataSubKoumokuIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataSubKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuNameNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceItem.DataKoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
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

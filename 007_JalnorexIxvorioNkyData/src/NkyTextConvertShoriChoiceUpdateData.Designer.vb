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

        Private columnDataKoumokuColumn As Global.System.Data.DataColumn

        Private columnDataKoumokuID As Global.System.Data.DataColumn

        Private columnDataKoumokuKbn As Global.System.Data.DataColumn

        Private columnDataKoumokuSetteichi As Global.System.Data.DataColumn

        Private columnDataKoumokuTable As Global.System.Data.DataColumn

        Private columnDataSubKoumokuID As Global.System.Data.DataColumn

        Private columnDataUpdateID As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnNDataKoumokuSetteichi As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyTextConvertShoriChoiceUpdate"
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

        Public ReadOnly Property DataKoumokuSetteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuSetteichi
            End Get
        End Property

        Public ReadOnly Property DataKoumokuTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuTable
            End Get
        End Property

        Public ReadOnly Property DataSubKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSubKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataUpdateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataUpdateID
            End Get
        End Property

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property NDataKoumokuSetteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNDataKoumokuSetteichi
            End Get
        End Property

        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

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

        Public Overloads Function AddT_NkyTextConvertShoriChoiceUpdateRow(ByVal pDataKoumokuColumn As String, ByVal pDataKoumokuID As Integer, ByVal pDataKoumokuKbn As String, ByVal pDataKoumokuSetteichi As String, ByVal pDataKoumokuTable As String, ByVal pDataSubKoumokuID As Integer, ByVal pDataUpdateID As Integer, ByVal pKai As Integer, ByVal pKanriID As Integer, ByVal pNDataKoumokuSetteichi As String, ByVal pTsuki As Integer) As T_NkyTextConvertShoriChoiceUpdateRow
            Dim rowT_NkyTextConvertShoriChoiceUpdateRow As T_NkyTextConvertShoriChoiceUpdateRow = CType(Me.NewRow(), T_NkyTextConvertShoriChoiceUpdateRow)
            rowT_NkyTextConvertShoriChoiceUpdateRow.ItemArray = New Object() {pDataKoumokuColumn, pDataKoumokuID, pDataKoumokuKbn, pDataKoumokuSetteichi, pDataKoumokuTable, pDataSubKoumokuID, pDataUpdateID, pKai, pKanriID, pNDataKoumokuSetteichi, pTsuki}
            Me.Rows.Add(rowT_NkyTextConvertShoriChoiceUpdateRow)
            Return rowT_NkyTextConvertShoriChoiceUpdateRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyTextConvertShoriChoiceUpdateDataTable = CType(MyBase.Clone(), T_NkyTextConvertShoriChoiceUpdateDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyTextConvertShoriChoiceUpdateDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDataKoumokuColumn = MyBase.Columns("DataKoumokuColumn")
            Me.columnDataKoumokuID = MyBase.Columns("DataKoumokuID")
            Me.columnDataKoumokuKbn = MyBase.Columns("DataKoumokuKbn")
            Me.columnDataKoumokuSetteichi = MyBase.Columns("DataKoumokuSetteichi")
            Me.columnDataKoumokuTable = MyBase.Columns("DataKoumokuTable")
            Me.columnDataSubKoumokuID = MyBase.Columns("DataSubKoumokuID")
            Me.columnDataUpdateID = MyBase.Columns("DataUpdateID")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnNDataKoumokuSetteichi = MyBase.Columns("NDataKoumokuSetteichi")
            Me.columnTsuki = MyBase.Columns("Tsuki")
        End Sub

        Private Sub InitClass()
            Me.columnDataKoumokuColumn = New Global.System.Data.DataColumn("DataKoumokuColumn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuColumn)
            Me.columnDataKoumokuID = New Global.System.Data.DataColumn("DataKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuID)
            Me.columnDataKoumokuKbn = New Global.System.Data.DataColumn("DataKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuKbn)
            Me.columnDataKoumokuSetteichi = New Global.System.Data.DataColumn("DataKoumokuSetteichi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuSetteichi)
            Me.columnDataKoumokuTable = New Global.System.Data.DataColumn("DataKoumokuTable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuTable)
            Me.columnDataSubKoumokuID = New Global.System.Data.DataColumn("DataSubKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSubKoumokuID)
            Me.columnDataUpdateID = New Global.System.Data.DataColumn("DataUpdateID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataUpdateID)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnNDataKoumokuSetteichi = New Global.System.Data.DataColumn("NDataKoumokuSetteichi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNDataKoumokuSetteichi)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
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

        Public Property NDataKoumokuColumn() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuColumn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuSetteichi() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuTable() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuTable() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataSubKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataSubKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataUpdateID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataUpdateID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNDataKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.NDataKoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.NDataKoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsDataKoumokuColumnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuColumnNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuColumnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuKbnNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuSetteichiNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuTableNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuTableNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataKoumokuTableColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataSubKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataSubKoumokuIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataSubKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataUpdateIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName)
        End Function

        Public Sub SetDataUpdateIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.DataUpdateIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNDataKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.NDataKoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetNDataKoumokuSetteichiNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.NDataKoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableT_NkyTextConvertShoriChoiceUpdate.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataKoumokuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyDataKoumoku As M_NkyDataKoumokuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyDataKoumoku() As M_NkyDataKoumokuDataTable
        Get
            Return Me.tableM_NkyDataKoumoku
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataKoumokuData = CType(MyBase.Clone(), NkyDataKoumokuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyDataKoumoku = CType(MyBase.Tables("M_NkyDataKoumoku"), M_NkyDataKoumokuDataTable)
        If Me.tableM_NkyDataKoumoku IsNot Nothing Then
            Me.tableM_NkyDataKoumoku.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataKoumokuData"
        Me.tableM_NkyDataKoumoku = New M_NkyDataKoumokuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyDataKoumoku)
    End Sub

    Public Delegate Sub M_NkyDataKoumokuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyDataKoumokuRowChangeEvent)

    Partial Public Class M_NkyDataKoumokuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyDataKoumokuRow)

        Private columnDataKoumokuTable As Global.System.Data.DataColumn

        Private columnDataKoumokuColumn As Global.System.Data.DataColumn

        Private columnDataKoumokuUpdateFlg As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnDataKoumokuKbn As Global.System.Data.DataColumn

        Private columnDataKoumokuID As Global.System.Data.DataColumn

        Private columnDataSubKoumokuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnDataKoumokuName As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyDataKoumoku"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property DataKoumokuTableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuTable
            End Get
        End Property

        Public ReadOnly Property DataKoumokuColumnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuColumn
            End Get
        End Property

        Public ReadOnly Property DataKoumokuUpdateFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuUpdateFlg
            End Get
        End Property

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property DataKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property DataKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataSubKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSubKoumokuID
            End Get
        End Property

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Public ReadOnly Property DataKoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuName
            End Get
        End Property

        Public ReadOnly Property HyojiJunjoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyojiJunjo
            End Get
        End Property

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyDataKoumokuRow
            Get
                Return CType(Me.Rows(index), M_NkyDataKoumokuRow)
            End Get
        End Property

        Public Event M_NkyDataKoumokuRowChanging As M_NkyDataKoumokuRowChangeEventHandler

        Public Event M_NkyDataKoumokuRowChanged As M_NkyDataKoumokuRowChangeEventHandler

        Public Event M_NkyDataKoumokuRowDeleting As M_NkyDataKoumokuRowChangeEventHandler

        Public Event M_NkyDataKoumokuRowDeleted As M_NkyDataKoumokuRowChangeEventHandler

        Public Overloads Sub AddM_NkyDataKoumokuRow(ByVal row As M_NkyDataKoumokuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyDataKoumokuRow(ByVal pDataKoumokuTable As String, ByVal pDataKoumokuColumn As String, ByVal pDataKoumokuUpdateFlg As Boolean, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pDataKoumokuKbn As String, ByVal pDataKoumokuID As Integer, ByVal pDataSubKoumokuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pDataKoumokuName As String, ByVal pHyojiJunjo As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyDataKoumokuRow
            Dim rowM_NkyDataKoumokuRow As M_NkyDataKoumokuRow = CType(Me.NewRow(), M_NkyDataKoumokuRow)
            rowM_NkyDataKoumokuRow.ItemArray = New Object() {pDataKoumokuTable, pDataKoumokuColumn, pDataKoumokuUpdateFlg, pJimushoID, pNaibuID, pDataKoumokuKbn, pDataKoumokuID, pDataSubKoumokuID, pStartYmd, pEndYmd, pDataKoumokuName, pHyojiJunjo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyDataKoumokuRow)
            Return rowM_NkyDataKoumokuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyDataKoumokuDataTable = CType(MyBase.Clone(), M_NkyDataKoumokuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyDataKoumokuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnDataKoumokuTable = MyBase.Columns("DataKoumokuTable")
            Me.columnDataKoumokuColumn = MyBase.Columns("DataKoumokuColumn")
            Me.columnDataKoumokuUpdateFlg = MyBase.Columns("DataKoumokuUpdateFlg")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnDataKoumokuKbn = MyBase.Columns("DataKoumokuKbn")
            Me.columnDataKoumokuID = MyBase.Columns("DataKoumokuID")
            Me.columnDataSubKoumokuID = MyBase.Columns("DataSubKoumokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnDataKoumokuName = MyBase.Columns("DataKoumokuName")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnDataKoumokuTable = New Global.System.Data.DataColumn("DataKoumokuTable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuTable)
            Me.columnDataKoumokuColumn = New Global.System.Data.DataColumn("DataKoumokuColumn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuColumn)
            Me.columnDataKoumokuUpdateFlg = New Global.System.Data.DataColumn("DataKoumokuUpdateFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuUpdateFlg)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnDataKoumokuKbn = New Global.System.Data.DataColumn("DataKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuKbn)
            Me.columnDataKoumokuID = New Global.System.Data.DataColumn("DataKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuID)
            Me.columnDataSubKoumokuID = New Global.System.Data.DataColumn("DataSubKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSubKoumokuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnDataKoumokuName = New Global.System.Data.DataColumn("DataKoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuName)
            Me.columnHyojiJunjo = New Global.System.Data.DataColumn("HyojiJunjo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyDataKoumokuRow() As M_NkyDataKoumokuRow
            Return CType(Me.NewRow(), M_NkyDataKoumokuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyDataKoumokuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyDataKoumokuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyDataKoumokuRowChanged(Me, New M_NkyDataKoumokuRowChangeEvent(CType(e.Row, M_NkyDataKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyDataKoumokuRowChanging(Me, New M_NkyDataKoumokuRowChangeEvent(CType(e.Row, M_NkyDataKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyDataKoumokuRowDeleted(Me, New M_NkyDataKoumokuRowChangeEvent(CType(e.Row, M_NkyDataKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyDataKoumokuRowDeleting(Me, New M_NkyDataKoumokuRowChangeEvent(CType(e.Row, M_NkyDataKoumokuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyDataKoumokuRow(ByVal row As M_NkyDataKoumokuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyDataKoumokuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyDataKoumoku As M_NkyDataKoumokuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyDataKoumoku = CType(Me.Table, M_NkyDataKoumokuDataTable)
        End Sub

        Public Property NDataKoumokuTable() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuTable() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuColumn() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuColumn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuUpdateFlg() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuUpdateFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataSubKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataSubKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyDataKoumoku' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyDataKoumoku' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsDataKoumokuTableNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuTableNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuTableColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuColumnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuColumnNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuColumnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuUpdateFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuUpdateFlgNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuUpdateFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyDataKoumoku.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyDataKoumoku.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuKbnNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuIDNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataSubKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataSubKoumokuIDNull()
            Me(Me.tableM_NkyDataKoumoku.DataSubKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyDataKoumoku.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyDataKoumoku.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuNameNull()
            Me(Me.tableM_NkyDataKoumoku.DataKoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyDataKoumoku.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyDataKoumoku.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyDataKoumoku.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyDataKoumoku.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyDataKoumokuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyDataKoumokuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyDataKoumokuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyDataKoumokuRow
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

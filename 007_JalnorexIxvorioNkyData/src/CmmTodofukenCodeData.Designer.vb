' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmTodofukenCodeData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmTodofukenCode As M_CmmTodofukenCodeDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmTodofukenCode() As M_CmmTodofukenCodeDataTable
        Get
            Return Me.tableM_CmmTodofukenCode
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmTodofukenCodeData = CType(MyBase.Clone(), CmmTodofukenCodeData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmTodofukenCode = CType(MyBase.Tables("M_CmmTodofukenCode"), M_CmmTodofukenCodeDataTable)
        If Me.tableM_CmmTodofukenCode IsNot Nothing Then
            Me.tableM_CmmTodofukenCode.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmTodofukenCodeData"
        Me.tableM_CmmTodofukenCode = New M_CmmTodofukenCodeDataTable()
        MyBase.Tables.Add(Me.tableM_CmmTodofukenCode)
    End Sub

    Public Delegate Sub M_CmmTodofukenCodeRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmTodofukenCodeRowChangeEvent)

    Partial Public Class M_CmmTodofukenCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmTodofukenCodeRow)

        Private columnTodofukenCode As Global.System.Data.DataColumn

        Private columnTodofukenName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmTodofukenCode"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TodofukenCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenCode
            End Get
        End Property

        Public ReadOnly Property TodofukenNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofukenName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmTodofukenCodeRow
            Get
                Return CType(Me.Rows(index), M_CmmTodofukenCodeRow)
            End Get
        End Property

        Public Event M_CmmTodofukenCodeRowChanging As M_CmmTodofukenCodeRowChangeEventHandler

        Public Event M_CmmTodofukenCodeRowChanged As M_CmmTodofukenCodeRowChangeEventHandler

        Public Event M_CmmTodofukenCodeRowDeleting As M_CmmTodofukenCodeRowChangeEventHandler

        Public Event M_CmmTodofukenCodeRowDeleted As M_CmmTodofukenCodeRowChangeEventHandler

        Public Overloads Sub AddM_CmmTodofukenCodeRow(ByVal row As M_CmmTodofukenCodeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmTodofukenCodeRow(ByVal pTodofukenCode As String, ByVal pTodofukenName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmTodofukenCodeRow
            Dim rowM_CmmTodofukenCodeRow As M_CmmTodofukenCodeRow = CType(Me.NewRow(), M_CmmTodofukenCodeRow)
            rowM_CmmTodofukenCodeRow.ItemArray = New Object() {pTodofukenCode, pTodofukenName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmTodofukenCodeRow)
            Return rowM_CmmTodofukenCodeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmTodofukenCodeDataTable = CType(MyBase.Clone(), M_CmmTodofukenCodeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmTodofukenCodeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTodofukenCode = MyBase.Columns("TodofukenCode")
            Me.columnTodofukenName = MyBase.Columns("TodofukenName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnTodofukenCode = New Global.System.Data.DataColumn("TodofukenCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofukenCode)
            Me.columnTodofukenName = New Global.System.Data.DataColumn("TodofukenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofukenName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmTodofukenCodeRow() As M_CmmTodofukenCodeRow
            Return CType(Me.NewRow(), M_CmmTodofukenCodeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmTodofukenCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmTodofukenCodeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmTodofukenCodeRowChanged(Me, New M_CmmTodofukenCodeRowChangeEvent(CType(e.Row, M_CmmTodofukenCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmTodofukenCodeRowChanging(Me, New M_CmmTodofukenCodeRowChangeEvent(CType(e.Row, M_CmmTodofukenCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmTodofukenCodeRowDeleted(Me, New M_CmmTodofukenCodeRowChangeEvent(CType(e.Row, M_CmmTodofukenCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmTodofukenCodeRowDeleting(Me, New M_CmmTodofukenCodeRowChangeEvent(CType(e.Row, M_CmmTodofukenCodeRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmTodofukenCodeRow(ByVal row As M_CmmTodofukenCodeRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmTodofukenCodeRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmTodofukenCode As M_CmmTodofukenCodeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmTodofukenCode = CType(Me.Table, M_CmmTodofukenCodeDataTable)
        End Sub

        Public Property NTodofukenCode() As Object
            Get
                Return Me(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property TodofukenCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofukenName() As Object
            Get
                Return Me(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property TodofukenName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmTodofukenCode' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmTodofukenCode' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsTodofukenCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName)
        End Function

        Public Sub SetTodofukenCodeNull()
            Me(Me.tableM_CmmTodofukenCode.TodofukenCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName)
        End Function

        Public Sub SetTodofukenNameNull()
            Me(Me.tableM_CmmTodofukenCode.TodofukenNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmTodofukenCode.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmTodofukenCode.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmTodofukenCode.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmTodofukenCodeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmTodofukenCodeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmTodofukenCodeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmTodofukenCodeRow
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

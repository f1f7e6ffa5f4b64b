' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoAmanoListData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoAmanoList As M_NkyKyuyoAmanoListDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoAmanoList() As M_NkyKyuyoAmanoListDataTable
        Get
            Return Me.tableM_NkyKyuyoAmanoList
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoAmanoListData = CType(MyBase.Clone(), NkyKyuyoAmanoListData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoAmanoList = CType(MyBase.Tables("M_NkyKyuyoAmanoList"), M_NkyKyuyoAmanoListDataTable)
        If Me.tableM_NkyKyuyoAmanoList IsNot Nothing Then
            Me.tableM_NkyKyuyoAmanoList.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoAmanoListData"
        Me.tableM_NkyKyuyoAmanoList = New M_NkyKyuyoAmanoListDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoAmanoList)
    End Sub

    Public Delegate Sub M_NkyKyuyoAmanoListRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoAmanoListRowChangeEvent)

    Partial Public Class M_NkyKyuyoAmanoListDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoAmanoListRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnAmanoKoumokuID As Global.System.Data.DataColumn

        Private columnAmanoFileColumn As Global.System.Data.DataColumn

        Private columnAmanoListName As Global.System.Data.DataColumn

        Private columnAmanoKoumokuNumber As Global.System.Data.DataColumn

        Private columnNENDO As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnAmanoListKoyoKbn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoAmanoList"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property AmanoKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoKoumokuID
            End Get
        End Property

        Public ReadOnly Property AmanoFileColumnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoFileColumn
            End Get
        End Property

        Public ReadOnly Property AmanoListNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoListName
            End Get
        End Property

        Public ReadOnly Property AmanoKoumokuNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoKoumokuNumber
            End Get
        End Property

        Public ReadOnly Property NENDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENDO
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

        Public ReadOnly Property AmanoListKoyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoListKoyoKbn
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoAmanoListRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoAmanoListRow)
            End Get
        End Property

        Public Event M_NkyKyuyoAmanoListRowChanging As M_NkyKyuyoAmanoListRowChangeEventHandler

        Public Event M_NkyKyuyoAmanoListRowChanged As M_NkyKyuyoAmanoListRowChangeEventHandler

        Public Event M_NkyKyuyoAmanoListRowDeleting As M_NkyKyuyoAmanoListRowChangeEventHandler

        Public Event M_NkyKyuyoAmanoListRowDeleted As M_NkyKyuyoAmanoListRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoAmanoListRow(ByVal row As M_NkyKyuyoAmanoListRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoAmanoListRow(ByVal pJimushoID As String, ByVal pAmanoKoumokuID As Integer, ByVal pAmanoFileColumn As Integer, ByVal pAmanoListName As String, ByVal pAmanoKoumokuNumber As Integer, ByVal pNENDO As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoAmanoListRow
            Dim rowM_NkyKyuyoAmanoListRow As M_NkyKyuyoAmanoListRow = CType(Me.NewRow(), M_NkyKyuyoAmanoListRow)
            rowM_NkyKyuyoAmanoListRow.ItemArray = New Object() {pJimushoID, pAmanoKoumokuID, pAmanoFileColumn, pAmanoListName, pAmanoKoumokuNumber, pNENDO, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoAmanoListRow)
            Return rowM_NkyKyuyoAmanoListRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoAmanoListDataTable = CType(MyBase.Clone(), M_NkyKyuyoAmanoListDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoAmanoListDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnAmanoKoumokuID = MyBase.Columns("AmanoKoumokuID")
            Me.columnAmanoFileColumn = MyBase.Columns("AmanoFileColumn")
            Me.columnAmanoListName = MyBase.Columns("AmanoListName")
            Me.columnAmanoKoumokuNumber = MyBase.Columns("AmanoKoumokuNumber")
            Me.columnNENDO = MyBase.Columns("NENDO")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnAmanoListKoyoKbn = MyBase.Columns("AmanoListKoyoKbn")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnAmanoKoumokuID = New Global.System.Data.DataColumn("AmanoKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID)
            Me.columnAmanoFileColumn = New Global.System.Data.DataColumn("AmanoFileColumn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoFileColumn)
            Me.columnAmanoListName = New Global.System.Data.DataColumn("AmanoListName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoListName)
            Me.columnAmanoKoumokuNumber = New Global.System.Data.DataColumn("AmanoKoumokuNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuNumber)
            Me.columnNENDO = New Global.System.Data.DataColumn("NENDO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNENDO)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnAmanoListKoyoKbn = New Global.System.Data.DataColumn("AmanoListKoyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoListKoyoKbn)
        End Sub

        Public Function NewM_NkyKyuyoAmanoListRow() As M_NkyKyuyoAmanoListRow
            Return CType(Me.NewRow(), M_NkyKyuyoAmanoListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoAmanoListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoAmanoListRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoAmanoListRowChanged(Me, New M_NkyKyuyoAmanoListRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoListRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoAmanoListRowChanging(Me, New M_NkyKyuyoAmanoListRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoListRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoAmanoListRowDeleted(Me, New M_NkyKyuyoAmanoListRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoListRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoAmanoListRowDeleting(Me, New M_NkyKyuyoAmanoListRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoListRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoAmanoListRow(ByVal row As M_NkyKyuyoAmanoListRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoAmanoListRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoAmanoList As M_NkyKyuyoAmanoListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoAmanoList = CType(Me.Table, M_NkyKyuyoAmanoListDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmanoKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoFileColumn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmanoFileColumn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoListName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmanoListName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuNumber() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmanoKoumokuNumber() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNENDO() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NENDO() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoAmanoList' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoAmanoList' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmanoListKoyoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoList.AmanoListKoyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoList.AmanoListKoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoAmanoList.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmanoFileColumnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName)
        End Function

        Public Sub SetAmanoFileColumnNull()
            Me(Me.tableM_NkyKyuyoAmanoList.AmanoFileColumnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmanoListNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName)
        End Function

        Public Sub SetAmanoListNameNull()
            Me(Me.tableM_NkyKyuyoAmanoList.AmanoListNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuNumberNull()
            Me(Me.tableM_NkyKyuyoAmanoList.AmanoKoumokuNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNENDONull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName)
        End Function

        Public Sub SetNENDONull()
            Me(Me.tableM_NkyKyuyoAmanoList.NENDOColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoAmanoList.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoAmanoList.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoAmanoListRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoAmanoListRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoAmanoListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoAmanoListRow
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

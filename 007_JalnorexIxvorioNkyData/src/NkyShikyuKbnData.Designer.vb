' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShikyuKbnData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShikyuKbn As M_NkyShikyuKbnDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShikyuKbn() As M_NkyShikyuKbnDataTable
        Get
            Return Me.tableM_NkyShikyuKbn
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShikyuKbnData = CType(MyBase.Clone(), NkyShikyuKbnData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShikyuKbn = CType(MyBase.Tables("M_NkyShikyuKbn"), M_NkyShikyuKbnDataTable)
        If Me.tableM_NkyShikyuKbn IsNot Nothing Then
            Me.tableM_NkyShikyuKbn.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShikyuKbnData"
        Me.tableM_NkyShikyuKbn = New M_NkyShikyuKbnDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShikyuKbn)
    End Sub

    Public Delegate Sub M_NkyShikyuKbnRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShikyuKbnRowChangeEvent)

    Partial Public Class M_NkyShikyuKbnDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShikyuKbnRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShikyuKbnID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShikyuKbnName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShikyuKbn"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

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

        Public ReadOnly Property ShikyuKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnID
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

        Public ReadOnly Property ShikyuKbnNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShikyuKbnRow
            Get
                Return CType(Me.Rows(index), M_NkyShikyuKbnRow)
            End Get
        End Property

        Public Event M_NkyShikyuKbnRowChanging As M_NkyShikyuKbnRowChangeEventHandler

        Public Event M_NkyShikyuKbnRowChanged As M_NkyShikyuKbnRowChangeEventHandler

        Public Event M_NkyShikyuKbnRowDeleting As M_NkyShikyuKbnRowChangeEventHandler

        Public Event M_NkyShikyuKbnRowDeleted As M_NkyShikyuKbnRowChangeEventHandler

        Public Overloads Sub AddM_NkyShikyuKbnRow(ByVal row As M_NkyShikyuKbnRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShikyuKbnRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShikyuKbnID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShikyuKbnName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShikyuKbnRow
            Dim rowM_NkyShikyuKbnRow As M_NkyShikyuKbnRow = CType(Me.NewRow(), M_NkyShikyuKbnRow)
            rowM_NkyShikyuKbnRow.ItemArray = New Object() {pJimushoID, pNaibuID, pShikyuKbnID, pStartYmd, pEndYmd, pShikyuKbnName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShikyuKbnRow)
            Return rowM_NkyShikyuKbnRow
        End Function

        Public Function FindByJimushoIDNaibuIDShikyuKbnIDStartYmd(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShikyuKbnID As Integer, ByVal pStartYmd As String) As M_NkyShikyuKbnRow
            For Each row As M_NkyShikyuKbnRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnShikyuKbnID), CType(pShikyuKbnID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnStartYmd), CType(pStartYmd, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShikyuKbnDataTable = CType(MyBase.Clone(), M_NkyShikyuKbnDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShikyuKbnDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShikyuKbnID = MyBase.Columns("ShikyuKbnID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikyuKbnName = MyBase.Columns("ShikyuKbnName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShikyuKbnID = New Global.System.Data.DataColumn("ShikyuKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikyuKbnName = New Global.System.Data.DataColumn("ShikyuKbnName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShikyuKbnRow() As M_NkyShikyuKbnRow
            Return CType(Me.NewRow(), M_NkyShikyuKbnRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShikyuKbnRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShikyuKbnRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShikyuKbnRowChanged(Me, New M_NkyShikyuKbnRowChangeEvent(CType(e.Row, M_NkyShikyuKbnRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShikyuKbnRowChanging(Me, New M_NkyShikyuKbnRowChangeEvent(CType(e.Row, M_NkyShikyuKbnRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShikyuKbnRowDeleted(Me, New M_NkyShikyuKbnRowChangeEvent(CType(e.Row, M_NkyShikyuKbnRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShikyuKbnRowDeleting(Me, New M_NkyShikyuKbnRowChangeEvent(CType(e.Row, M_NkyShikyuKbnRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShikyuKbnRow(ByVal row As M_NkyShikyuKbnRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShikyuKbnRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShikyuKbn As M_NkyShikyuKbnDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShikyuKbn = CType(Me.Table, M_NkyShikyuKbnDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuKbnName() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuKbnName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShikyuKbn' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShikyuKbn' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShikyuKbn.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShikyuKbn.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName)
        End Function

        Public Sub SetShikyuKbnIDNull()
            Me(Me.tableM_NkyShikyuKbn.ShikyuKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShikyuKbn.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShikyuKbn.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName)
        End Function

        Public Sub SetShikyuKbnNameNull()
            Me(Me.tableM_NkyShikyuKbn.ShikyuKbnNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShikyuKbn.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShikyuKbn.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShikyuKbn.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShikyuKbnRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShikyuKbnRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShikyuKbnRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShikyuKbnRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyFreeMidashiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyFreeMidashi As M_NkyFreeMidashiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyFreeMidashi() As M_NkyFreeMidashiDataTable
        Get
            Return Me.tableM_NkyFreeMidashi
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyFreeMidashiData = CType(MyBase.Clone(), NkyFreeMidashiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyFreeMidashi = CType(MyBase.Tables("M_NkyFreeMidashi"), M_NkyFreeMidashiDataTable)
        If Me.tableM_NkyFreeMidashi IsNot Nothing Then
            Me.tableM_NkyFreeMidashi.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyFreeMidashiData"
        Me.tableM_NkyFreeMidashi = New M_NkyFreeMidashiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyFreeMidashi)
    End Sub

    Public Delegate Sub M_NkyFreeMidashiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyFreeMidashiRowChangeEvent)

    Partial Public Class M_NkyFreeMidashiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyFreeMidashiRow)

        Private columnFreeMidashiName As Global.System.Data.DataColumn

        Private columnFreeMidashiID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyFreeMidashi"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property FreeMidashiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeMidashiName
            End Get
        End Property

        Public ReadOnly Property FreeMidashiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeMidashiID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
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

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyFreeMidashiRow
            Get
                Return CType(Me.Rows(index), M_NkyFreeMidashiRow)
            End Get
        End Property

        Public Event M_NkyFreeMidashiRowChanging As M_NkyFreeMidashiRowChangeEventHandler

        Public Event M_NkyFreeMidashiRowChanged As M_NkyFreeMidashiRowChangeEventHandler

        Public Event M_NkyFreeMidashiRowDeleting As M_NkyFreeMidashiRowChangeEventHandler

        Public Event M_NkyFreeMidashiRowDeleted As M_NkyFreeMidashiRowChangeEventHandler

        Public Overloads Sub AddM_NkyFreeMidashiRow(ByVal row As M_NkyFreeMidashiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyFreeMidashiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pFreeMidashiID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pFreeMidashiName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyFreeMidashiRow
            Dim rowM_NkyFreeMidashiRow As M_NkyFreeMidashiRow = CType(Me.NewRow(), M_NkyFreeMidashiRow)
            rowM_NkyFreeMidashiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pFreeMidashiID, pStartYmd, pEndYmd, pFreeMidashiName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyFreeMidashiRow)
            Return rowM_NkyFreeMidashiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyFreeMidashiDataTable = CType(MyBase.Clone(), M_NkyFreeMidashiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyFreeMidashiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnFreeMidashiName = MyBase.Columns("FreeMidashiName")
            Me.columnFreeMidashiID = MyBase.Columns("FreeMidashiID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnFreeMidashiID = New Global.System.Data.DataColumn("FreeMidashiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeMidashiID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnFreeMidashiName = New Global.System.Data.DataColumn("FreeMidashiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeMidashiName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyFreeMidashiRow() As M_NkyFreeMidashiRow
            Return CType(Me.NewRow(), M_NkyFreeMidashiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyFreeMidashiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyFreeMidashiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyFreeMidashiRowChanged(Me, New M_NkyFreeMidashiRowChangeEvent(CType(e.Row, M_NkyFreeMidashiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyFreeMidashiRowChanging(Me, New M_NkyFreeMidashiRowChangeEvent(CType(e.Row, M_NkyFreeMidashiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyFreeMidashiRowDeleted(Me, New M_NkyFreeMidashiRowChangeEvent(CType(e.Row, M_NkyFreeMidashiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyFreeMidashiRowDeleting(Me, New M_NkyFreeMidashiRowChangeEvent(CType(e.Row, M_NkyFreeMidashiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyFreeMidashiRow(ByVal row As M_NkyFreeMidashiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyFreeMidashiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyFreeMidashi As M_NkyFreeMidashiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyFreeMidashi = CType(Me.Table, M_NkyFreeMidashiDataTable)
        End Sub

        Public Property NFreeMidashiName() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeMidashiName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFreeMidashiID() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeMidashiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFreeMidashi' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFreeMidashi' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsFreeMidashiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName)
        End Function

        Public Sub SetFreeMidashiNameNull()
            Me(Me.tableM_NkyFreeMidashi.FreeMidashiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFreeMidashiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName)
        End Function

        Public Sub SetFreeMidashiIDNull()
            Me(Me.tableM_NkyFreeMidashi.FreeMidashiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyFreeMidashi.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyFreeMidashi.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyFreeMidashi.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyFreeMidashi.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyFreeMidashi.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyFreeMidashi.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyFreeMidashi.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyFreeMidashiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyFreeMidashiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyFreeMidashiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyFreeMidashiRow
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

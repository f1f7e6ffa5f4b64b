' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoGensenOtsuranKojoData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoGensenOtsuranKojo As M_NkyKyuyoGensenOtsuranKojoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoGensenOtsuranKojo() As M_NkyKyuyoGensenOtsuranKojoDataTable
        Get
            Return Me.tableM_NkyKyuyoGensenOtsuranKojo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoGensenOtsuranKojoData = CType(MyBase.Clone(), NkyKyuyoGensenOtsuranKojoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoGensenOtsuranKojo = CType(MyBase.Tables("M_NkyKyuyoGensenOtsuranKojo"), M_NkyKyuyoGensenOtsuranKojoDataTable)
        If Me.tableM_NkyKyuyoGensenOtsuranKojo IsNot Nothing Then
            Me.tableM_NkyKyuyoGensenOtsuranKojo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoGensenOtsuranKojoData"
        Me.tableM_NkyKyuyoGensenOtsuranKojo = New M_NkyKyuyoGensenOtsuranKojoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoGensenOtsuranKojo)
    End Sub

    Public Delegate Sub M_NkyKyuyoGensenOtsuranKojoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoGensenOtsuranKojoRowChangeEvent)

    Partial Public Class M_NkyKyuyoGensenOtsuranKojoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoGensenOtsuranKojoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnGyoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKojo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoGensenOtsuranKojo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property GyoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGyoID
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

        Public ReadOnly Property KojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojo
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoGensenOtsuranKojoRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoGensenOtsuranKojoRow)
            End Get
        End Property

        Public Event M_NkyKyuyoGensenOtsuranKojoRowChanging As M_NkyKyuyoGensenOtsuranKojoRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranKojoRowChanged As M_NkyKyuyoGensenOtsuranKojoRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranKojoRowDeleting As M_NkyKyuyoGensenOtsuranKojoRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranKojoRowDeleted As M_NkyKyuyoGensenOtsuranKojoRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoGensenOtsuranKojoRow(ByVal row As M_NkyKyuyoGensenOtsuranKojoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoGensenOtsuranKojoRow(ByVal pJimushoID As String, ByVal pGyoID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKojo As Decimal, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoGensenOtsuranKojoRow
            Dim rowM_NkyKyuyoGensenOtsuranKojoRow As M_NkyKyuyoGensenOtsuranKojoRow = CType(Me.NewRow(), M_NkyKyuyoGensenOtsuranKojoRow)
            rowM_NkyKyuyoGensenOtsuranKojoRow.ItemArray = New Object() {pJimushoID, pGyoID, pStartYmd, pEndYmd, pKojo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoGensenOtsuranKojoRow)
            Return rowM_NkyKyuyoGensenOtsuranKojoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoGensenOtsuranKojoDataTable = CType(MyBase.Clone(), M_NkyKyuyoGensenOtsuranKojoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoGensenOtsuranKojoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnGyoID = MyBase.Columns("GyoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKojo = MyBase.Columns("Kojo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnGyoID = New Global.System.Data.DataColumn("GyoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGyoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKojo = New Global.System.Data.DataColumn("Kojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojo)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKyuyoGensenOtsuranKojoRow() As M_NkyKyuyoGensenOtsuranKojoRow
            Return CType(Me.NewRow(), M_NkyKyuyoGensenOtsuranKojoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoGensenOtsuranKojoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoGensenOtsuranKojoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranKojoRowChanged(Me, New M_NkyKyuyoGensenOtsuranKojoRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranKojoRowChanging(Me, New M_NkyKyuyoGensenOtsuranKojoRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranKojoRowDeleted(Me, New M_NkyKyuyoGensenOtsuranKojoRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranKojoRowDeleting(Me, New M_NkyKyuyoGensenOtsuranKojoRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranKojoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoGensenOtsuranKojoRow(ByVal row As M_NkyKyuyoGensenOtsuranKojoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoGensenOtsuranKojoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoGensenOtsuranKojo As M_NkyKyuyoGensenOtsuranKojoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoGensenOtsuranKojo = CType(Me.Table, M_NkyKyuyoGensenOtsuranKojoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property GyoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKojo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoGensenOtsuranKojo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoGensenOtsuranKojo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGyoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName)
        End Function

        Public Sub SetGyoIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.GyoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName)
        End Function

        Public Sub SetKojoNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.KojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranKojo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoGensenOtsuranKojoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoGensenOtsuranKojoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoGensenOtsuranKojoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoGensenOtsuranKojoRow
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

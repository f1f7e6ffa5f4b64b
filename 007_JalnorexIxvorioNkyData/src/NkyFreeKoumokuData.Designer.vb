' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyFreeKoumokuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyFreeKoumoku As M_NkyFreeKoumokuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyFreeKoumoku() As M_NkyFreeKoumokuDataTable
        Get
            Return Me.tableM_NkyFreeKoumoku
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyFreeKoumokuData = CType(MyBase.Clone(), NkyFreeKoumokuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyFreeKoumoku = CType(MyBase.Tables("M_NkyFreeKoumoku"), M_NkyFreeKoumokuDataTable)
        If Me.tableM_NkyFreeKoumoku IsNot Nothing Then
            Me.tableM_NkyFreeKoumoku.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyFreeKoumokuData"
        Me.tableM_NkyFreeKoumoku = New M_NkyFreeKoumokuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyFreeKoumoku)
    End Sub

    Public Delegate Sub M_NkyFreeKoumokuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyFreeKoumokuRowChangeEvent)

    Partial Public Class M_NkyFreeKoumokuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyFreeKoumokuRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnFreeMidashiID As Global.System.Data.DataColumn

        Private columnFreeKoumokuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnFreeKoumokuCode As Global.System.Data.DataColumn

        Private columnFreeKoumokuName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyFreeKoumoku"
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

        Public ReadOnly Property FreeMidashiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeMidashiID
            End Get
        End Property

        Public ReadOnly Property FreeKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeKoumokuID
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

        Public ReadOnly Property FreeKoumokuCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeKoumokuCode
            End Get
        End Property

        Public ReadOnly Property FreeKoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFreeKoumokuName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyFreeKoumokuRow
            Get
                Return CType(Me.Rows(index), M_NkyFreeKoumokuRow)
            End Get
        End Property

        Public Event M_NkyFreeKoumokuRowChanging As M_NkyFreeKoumokuRowChangeEventHandler

        Public Event M_NkyFreeKoumokuRowChanged As M_NkyFreeKoumokuRowChangeEventHandler

        Public Event M_NkyFreeKoumokuRowDeleting As M_NkyFreeKoumokuRowChangeEventHandler

        Public Event M_NkyFreeKoumokuRowDeleted As M_NkyFreeKoumokuRowChangeEventHandler

        Public Overloads Sub AddM_NkyFreeKoumokuRow(ByVal row As M_NkyFreeKoumokuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyFreeKoumokuRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pFreeMidashiID As Integer, ByVal pFreeKoumokuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pFreeKoumokuCode As Integer, ByVal pFreeKoumokuName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyFreeKoumokuRow
            Dim rowM_NkyFreeKoumokuRow As M_NkyFreeKoumokuRow = CType(Me.NewRow(), M_NkyFreeKoumokuRow)
            rowM_NkyFreeKoumokuRow.ItemArray = New Object() {pJimushoID, pNaibuID, pFreeMidashiID, pFreeKoumokuID, pStartYmd, pEndYmd, pFreeKoumokuCode, pFreeKoumokuName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyFreeKoumokuRow)
            Return rowM_NkyFreeKoumokuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyFreeKoumokuDataTable = CType(MyBase.Clone(), M_NkyFreeKoumokuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyFreeKoumokuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnFreeMidashiID = MyBase.Columns("FreeMidashiID")
            Me.columnFreeKoumokuID = MyBase.Columns("FreeKoumokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnFreeKoumokuCode = MyBase.Columns("FreeKoumokuCode")
            Me.columnFreeKoumokuName = MyBase.Columns("FreeKoumokuName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnFreeMidashiID = New Global.System.Data.DataColumn("FreeMidashiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeMidashiID)
            Me.columnFreeKoumokuID = New Global.System.Data.DataColumn("FreeKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeKoumokuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnFreeKoumokuCode = New Global.System.Data.DataColumn("FreeKoumokuCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeKoumokuCode)
            Me.columnFreeKoumokuName = New Global.System.Data.DataColumn("FreeKoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFreeKoumokuName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyFreeKoumokuRow() As M_NkyFreeKoumokuRow
            Return CType(Me.NewRow(), M_NkyFreeKoumokuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyFreeKoumokuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyFreeKoumokuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyFreeKoumokuRowChanged(Me, New M_NkyFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyFreeKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyFreeKoumokuRowChanging(Me, New M_NkyFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyFreeKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyFreeKoumokuRowDeleted(Me, New M_NkyFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyFreeKoumokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyFreeKoumokuRowDeleting(Me, New M_NkyFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyFreeKoumokuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyFreeKoumokuRow(ByVal row As M_NkyFreeKoumokuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyFreeKoumokuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyFreeKoumoku As M_NkyFreeKoumokuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyFreeKoumoku = CType(Me.Table, M_NkyFreeKoumokuDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFreeMidashiID() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeMidashiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFreeKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFreeKoumokuCode() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeKoumokuCode() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFreeKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property FreeKoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFreeKoumoku' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyFreeKoumoku' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyFreeKoumoku.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyFreeKoumoku.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFreeMidashiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName)
        End Function

        Public Sub SetFreeMidashiIDNull()
            Me(Me.tableM_NkyFreeKoumoku.FreeMidashiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFreeKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetFreeKoumokuIDNull()
            Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyFreeKoumoku.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyFreeKoumoku.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFreeKoumokuCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName)
        End Function

        Public Sub SetFreeKoumokuCodeNull()
            Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFreeKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetFreeKoumokuNameNull()
            Me(Me.tableM_NkyFreeKoumoku.FreeKoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyFreeKoumoku.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyFreeKoumoku.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyFreeKoumokuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyFreeKoumokuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyFreeKoumokuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyFreeKoumokuRow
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

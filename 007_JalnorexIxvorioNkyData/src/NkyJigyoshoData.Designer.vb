' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyJigyoshoData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyJigyosho As M_NkyJigyoshoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyJigyosho() As M_NkyJigyoshoDataTable
        Get
            Return Me.tableM_NkyJigyosho
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyJigyoshoData = CType(MyBase.Clone(), NkyJigyoshoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyJigyosho = CType(MyBase.Tables("M_NkyJigyosho"), M_NkyJigyoshoDataTable)
        If Me.tableM_NkyJigyosho IsNot Nothing Then
            Me.tableM_NkyJigyosho.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyJigyoshoData"
        Me.tableM_NkyJigyosho = New M_NkyJigyoshoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyJigyosho)
    End Sub

    Public Delegate Sub M_NkyJigyoshoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyJigyoshoRowChangeEvent)

    Partial Public Class M_NkyJigyoshoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyJigyoshoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnJigyoshoID As Global.System.Data.DataColumn

        Private columnJigyoshoCode As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnJigyoshoName As Global.System.Data.DataColumn

        Private columnJigyoshoHyojiName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyJigyosho"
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

        Public ReadOnly Property JigyoshoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoID
            End Get
        End Property

        Public ReadOnly Property JigyoshoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoCode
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

        Public ReadOnly Property JigyoshoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoName
            End Get
        End Property

        Public ReadOnly Property JigyoshoHyojiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoHyojiName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyJigyoshoRow
            Get
                Return CType(Me.Rows(index), M_NkyJigyoshoRow)
            End Get
        End Property

        Public Event M_NkyJigyoshoRowChanging As M_NkyJigyoshoRowChangeEventHandler

        Public Event M_NkyJigyoshoRowChanged As M_NkyJigyoshoRowChangeEventHandler

        Public Event M_NkyJigyoshoRowDeleting As M_NkyJigyoshoRowChangeEventHandler

        Public Event M_NkyJigyoshoRowDeleted As M_NkyJigyoshoRowChangeEventHandler

        Public Overloads Sub AddM_NkyJigyoshoRow(ByVal row As M_NkyJigyoshoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyJigyoshoRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pJigyoshoID As Integer, ByVal pJigyoshoCode As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pJigyoshoName As String, ByVal pJigyoshoHyojiName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyJigyoshoRow
            Dim rowM_NkyJigyoshoRow As M_NkyJigyoshoRow = CType(Me.NewRow(), M_NkyJigyoshoRow)
            rowM_NkyJigyoshoRow.ItemArray = New Object() {pJimushoID, pNaibuID, pJigyoshoID, pJigyoshoCode, pStartYmd, pEndYmd, pJigyoshoName, pJigyoshoHyojiName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyJigyoshoRow)
            Return rowM_NkyJigyoshoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyJigyoshoDataTable = CType(MyBase.Clone(), M_NkyJigyoshoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyJigyoshoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnJigyoshoID = MyBase.Columns("JigyoshoID")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnJigyoshoName = MyBase.Columns("JigyoshoName")
            Me.columnJigyoshoHyojiName = MyBase.Columns("JigyoshoHyojiName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnJigyoshoID = New Global.System.Data.DataColumn("JigyoshoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoID)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnJigyoshoName = New Global.System.Data.DataColumn("JigyoshoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoName)
            Me.columnJigyoshoHyojiName = New Global.System.Data.DataColumn("JigyoshoHyojiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoHyojiName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyJigyoshoRow() As M_NkyJigyoshoRow
            Return CType(Me.NewRow(), M_NkyJigyoshoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyJigyoshoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyJigyoshoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyJigyoshoRowChanged(Me, New M_NkyJigyoshoRowChangeEvent(CType(e.Row, M_NkyJigyoshoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyJigyoshoRowChanging(Me, New M_NkyJigyoshoRowChangeEvent(CType(e.Row, M_NkyJigyoshoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyJigyoshoRowDeleted(Me, New M_NkyJigyoshoRowChangeEvent(CType(e.Row, M_NkyJigyoshoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyJigyoshoRowDeleting(Me, New M_NkyJigyoshoRowChangeEvent(CType(e.Row, M_NkyJigyoshoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyJigyoshoRow(ByVal row As M_NkyJigyoshoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyJigyoshoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyJigyosho As M_NkyJigyoshoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyJigyosho = CType(Me.Table, M_NkyJigyoshoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoID() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoCode() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoName() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoHyojiName() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoHyojiName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyJigyosho' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyJigyosho' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyJigyosho.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyJigyosho.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoIDNull()
            Me(Me.tableM_NkyJigyosho.JigyoshoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoCodeNull()
            Me(Me.tableM_NkyJigyosho.JigyoshoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyJigyosho.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyJigyosho.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoNameNull()
            Me(Me.tableM_NkyJigyosho.JigyoshoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoHyojiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoHyojiNameNull()
            Me(Me.tableM_NkyJigyosho.JigyoshoHyojiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyJigyosho.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyJigyosho.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyJigyosho.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyJigyoshoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyJigyoshoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyJigyoshoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyJigyoshoRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKoyouRyoritsuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKoyouRyoritsu As M_NkyKoyouRyoritsuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKoyouRyoritsu() As M_NkyKoyouRyoritsuDataTable
        Get
            Return Me.tableM_NkyKoyouRyoritsu
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKoyouRyoritsuData = CType(MyBase.Clone(), NkyKoyouRyoritsuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKoyouRyoritsu = CType(MyBase.Tables("M_NkyKoyouRyoritsu"), M_NkyKoyouRyoritsuDataTable)
        If Me.tableM_NkyKoyouRyoritsu IsNot Nothing Then
            Me.tableM_NkyKoyouRyoritsu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKoyouRyoritsuData"
        Me.tableM_NkyKoyouRyoritsu = New M_NkyKoyouRyoritsuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKoyouRyoritsu)
    End Sub

    Public Delegate Sub M_NkyKoyouRyoritsuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKoyouRyoritsuRowChangeEvent)

    Partial Public Class M_NkyKoyouRyoritsuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKoyouRyoritsuRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnJigyoshoKbn As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnZentaiRyoritsu As Global.System.Data.DataColumn

        Private columnRyoritsu As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKoyouRyoritsu"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property JigyoshoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoKbn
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

        Public ReadOnly Property ZentaiRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZentaiRyoritsu
            End Get
        End Property

        Public ReadOnly Property RyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRyoritsu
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKoyouRyoritsuRow
            Get
                Return CType(Me.Rows(index), M_NkyKoyouRyoritsuRow)
            End Get
        End Property

        Public Event M_NkyKoyouRyoritsuRowChanging As M_NkyKoyouRyoritsuRowChangeEventHandler

        Public Event M_NkyKoyouRyoritsuRowChanged As M_NkyKoyouRyoritsuRowChangeEventHandler

        Public Event M_NkyKoyouRyoritsuRowDeleting As M_NkyKoyouRyoritsuRowChangeEventHandler

        Public Event M_NkyKoyouRyoritsuRowDeleted As M_NkyKoyouRyoritsuRowChangeEventHandler

        Public Overloads Sub AddM_NkyKoyouRyoritsuRow(ByVal row As M_NkyKoyouRyoritsuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKoyouRyoritsuRow(ByVal pJimushoID As String, ByVal pJigyoshoKbn As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pZentaiRyoritsu As Decimal, ByVal pRyoritsu As Decimal, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKoyouRyoritsuRow
            Dim rowM_NkyKoyouRyoritsuRow As M_NkyKoyouRyoritsuRow = CType(Me.NewRow(), M_NkyKoyouRyoritsuRow)
            rowM_NkyKoyouRyoritsuRow.ItemArray = New Object() {pJimushoID, pJigyoshoKbn, pStartYmd, pEndYmd, pZentaiRyoritsu, pRyoritsu, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKoyouRyoritsuRow)
            Return rowM_NkyKoyouRyoritsuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKoyouRyoritsuDataTable = CType(MyBase.Clone(), M_NkyKoyouRyoritsuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKoyouRyoritsuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnJigyoshoKbn = MyBase.Columns("JigyoshoKbn")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnZentaiRyoritsu = MyBase.Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = MyBase.Columns("Ryoritsu")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnJigyoshoKbn = New Global.System.Data.DataColumn("JigyoshoKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoKbn)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnZentaiRyoritsu = New Global.System.Data.DataColumn("ZentaiRyoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZentaiRyoritsu)
            Me.columnRyoritsu = New Global.System.Data.DataColumn("Ryoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRyoritsu)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKoyouRyoritsuRow() As M_NkyKoyouRyoritsuRow
            Return CType(Me.NewRow(), M_NkyKoyouRyoritsuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKoyouRyoritsuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKoyouRyoritsuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKoyouRyoritsuRowChanged(Me, New M_NkyKoyouRyoritsuRowChangeEvent(CType(e.Row, M_NkyKoyouRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKoyouRyoritsuRowChanging(Me, New M_NkyKoyouRyoritsuRowChangeEvent(CType(e.Row, M_NkyKoyouRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKoyouRyoritsuRowDeleted(Me, New M_NkyKoyouRyoritsuRowChangeEvent(CType(e.Row, M_NkyKoyouRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKoyouRyoritsuRowDeleting(Me, New M_NkyKoyouRyoritsuRowChangeEvent(CType(e.Row, M_NkyKoyouRyoritsuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKoyouRyoritsuRow(ByVal row As M_NkyKoyouRyoritsuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKoyouRyoritsuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKoyouRyoritsu As M_NkyKoyouRyoritsuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKoyouRyoritsu = CType(Me.Table, M_NkyKoyouRyoritsuDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZentaiRyoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Ryoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKoyouRyoritsu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKoyouRyoritsu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKoyouRyoritsu.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoKbnNull()
            Me(Me.tableM_NkyKoyouRyoritsu.JigyoshoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKoyouRyoritsu.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKoyouRyoritsu.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZentaiRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetZentaiRyoritsuNull()
            Me(Me.tableM_NkyKoyouRyoritsu.ZentaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName)
        End Function

        Public Sub SetRyoritsuNull()
            Me(Me.tableM_NkyKoyouRyoritsu.RyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKoyouRyoritsu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKoyouRyoritsu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKoyouRyoritsuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKoyouRyoritsuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKoyouRyoritsuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKoyouRyoritsuRow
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

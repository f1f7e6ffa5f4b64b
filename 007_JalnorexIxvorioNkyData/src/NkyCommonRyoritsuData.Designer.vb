' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyCommonRyoritsuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyCommonRyoritsu As M_NkyCommonRyoritsuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyCommonRyoritsu() As M_NkyCommonRyoritsuDataTable
        Get
            Return Me.tableM_NkyCommonRyoritsu
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyCommonRyoritsuData = CType(MyBase.Clone(), NkyCommonRyoritsuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyCommonRyoritsu = CType(MyBase.Tables("M_NkyCommonRyoritsu"), M_NkyCommonRyoritsuDataTable)
        If Me.tableM_NkyCommonRyoritsu IsNot Nothing Then
            Me.tableM_NkyCommonRyoritsu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyCommonRyoritsuData"
        Me.tableM_NkyCommonRyoritsu = New M_NkyCommonRyoritsuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyCommonRyoritsu)
    End Sub

    Public Delegate Sub M_NkyCommonRyoritsuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyCommonRyoritsuRowChangeEvent)

    Partial Public Class M_NkyCommonRyoritsuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyCommonRyoritsuRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnHokenShubetsu As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnZentaiRyoritsu As Global.System.Data.DataColumn

        Private columnRyoritsu As Global.System.Data.DataColumn

        Private columnShoyoJyogen As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyCommonRyoritsu"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property HokenShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenShubetsu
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

        Public ReadOnly Property ShoyoJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoJyogen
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyCommonRyoritsuRow
            Get
                Return CType(Me.Rows(index), M_NkyCommonRyoritsuRow)
            End Get
        End Property

        Public Event M_NkyCommonRyoritsuRowChanging As M_NkyCommonRyoritsuRowChangeEventHandler

        Public Event M_NkyCommonRyoritsuRowChanged As M_NkyCommonRyoritsuRowChangeEventHandler

        Public Event M_NkyCommonRyoritsuRowDeleting As M_NkyCommonRyoritsuRowChangeEventHandler

        Public Event M_NkyCommonRyoritsuRowDeleted As M_NkyCommonRyoritsuRowChangeEventHandler

        Public Overloads Sub AddM_NkyCommonRyoritsuRow(ByVal row As M_NkyCommonRyoritsuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyCommonRyoritsuRow(ByVal pJimushoID As String, ByVal pHokenShubetsu As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pZentaiRyoritsu As Decimal, ByVal pRyoritsu As Decimal, ByVal pShoyoJyogen As Decimal, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyCommonRyoritsuRow
            Dim rowM_NkyCommonRyoritsuRow As M_NkyCommonRyoritsuRow = CType(Me.NewRow(), M_NkyCommonRyoritsuRow)
            rowM_NkyCommonRyoritsuRow.ItemArray = New Object() {pJimushoID, pHokenShubetsu, pStartYmd, pEndYmd, pZentaiRyoritsu, pRyoritsu, pShoyoJyogen, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyCommonRyoritsuRow)
            Return rowM_NkyCommonRyoritsuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyCommonRyoritsuDataTable = CType(MyBase.Clone(), M_NkyCommonRyoritsuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyCommonRyoritsuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnHokenShubetsu = MyBase.Columns("HokenShubetsu")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnZentaiRyoritsu = MyBase.Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = MyBase.Columns("Ryoritsu")
            Me.columnShoyoJyogen = MyBase.Columns("ShoyoJyogen")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnHokenShubetsu = New Global.System.Data.DataColumn("HokenShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenShubetsu)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnZentaiRyoritsu = New Global.System.Data.DataColumn("ZentaiRyoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZentaiRyoritsu)
            Me.columnRyoritsu = New Global.System.Data.DataColumn("Ryoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRyoritsu)
            Me.columnShoyoJyogen = New Global.System.Data.DataColumn("ShoyoJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoJyogen)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyCommonRyoritsuRow() As M_NkyCommonRyoritsuRow
            Return CType(Me.NewRow(), M_NkyCommonRyoritsuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyCommonRyoritsuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyCommonRyoritsuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyCommonRyoritsuRowChanged(Me, New M_NkyCommonRyoritsuRowChangeEvent(CType(e.Row, M_NkyCommonRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyCommonRyoritsuRowChanging(Me, New M_NkyCommonRyoritsuRowChangeEvent(CType(e.Row, M_NkyCommonRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyCommonRyoritsuRowDeleted(Me, New M_NkyCommonRyoritsuRowChangeEvent(CType(e.Row, M_NkyCommonRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyCommonRyoritsuRowDeleting(Me, New M_NkyCommonRyoritsuRowChangeEvent(CType(e.Row, M_NkyCommonRyoritsuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyCommonRyoritsuRow(ByVal row As M_NkyCommonRyoritsuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyCommonRyoritsuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyCommonRyoritsu As M_NkyCommonRyoritsuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyCommonRyoritsu = CType(Me.Table, M_NkyCommonRyoritsuDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenShubetsu() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenShubetsu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZentaiRyoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Ryoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoJyogen() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyCommonRyoritsu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyCommonRyoritsu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyCommonRyoritsu.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName)
        End Function

        Public Sub SetHokenShubetsuNull()
            Me(Me.tableM_NkyCommonRyoritsu.HokenShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyCommonRyoritsu.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyCommonRyoritsu.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZentaiRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetZentaiRyoritsuNull()
            Me(Me.tableM_NkyCommonRyoritsu.ZentaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName)
        End Function

        Public Sub SetRyoritsuNull()
            Me(Me.tableM_NkyCommonRyoritsu.RyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName)
        End Function

        Public Sub SetShoyoJyogenNull()
            Me(Me.tableM_NkyCommonRyoritsu.ShoyoJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyCommonRyoritsu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyCommonRyoritsu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyCommonRyoritsu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyCommonRyoritsuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyCommonRyoritsuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyCommonRyoritsuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyCommonRyoritsuRow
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

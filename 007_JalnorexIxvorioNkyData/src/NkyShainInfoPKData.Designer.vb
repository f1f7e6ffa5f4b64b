' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainInfoPKData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainInfoPK As M_NkyShainInfoPKDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainInfoPK() As M_NkyShainInfoPKDataTable
        Get
            Return Me.tableM_NkyShainInfoPK
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainInfoPKData = CType(MyBase.Clone(), NkyShainInfoPKData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainInfoPK = CType(MyBase.Tables("M_NkyShainInfoPK"), M_NkyShainInfoPKDataTable)
        If Me.tableM_NkyShainInfoPK IsNot Nothing Then
            Me.tableM_NkyShainInfoPK.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainInfoPKData"
        Me.tableM_NkyShainInfoPK = New M_NkyShainInfoPKDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainInfoPK)
    End Sub

    Public Delegate Sub M_NkyShainInfoPKRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainInfoPKRowChangeEvent)

    Partial Public Class M_NkyShainInfoPKDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainInfoPKRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainInfoPK"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainInfoPKRow
            Get
                Return CType(Me.Rows(index), M_NkyShainInfoPKRow)
            End Get
        End Property

        Public Event M_NkyShainInfoPKRowChanging As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowChanged As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowDeleting As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowDeleted As M_NkyShainInfoPKRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainInfoPKRow(ByVal row As M_NkyShainInfoPKRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShainInfoPKRow(ByVal pJimushoID As String, ByVal pKanriID As Integer, ByVal pNaibuID As Integer, ByVal pStartYmd As String) As M_NkyShainInfoPKRow
            Dim rowM_NkyShainInfoPKRow As M_NkyShainInfoPKRow = CType(Me.NewRow(), M_NkyShainInfoPKRow)
            rowM_NkyShainInfoPKRow.ItemArray = New Object() {pJimushoID, pKanriID, pNaibuID, pStartYmd}
            Me.Rows.Add(rowM_NkyShainInfoPKRow)
            Return rowM_NkyShainInfoPKRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainInfoPKDataTable = CType(MyBase.Clone(), M_NkyShainInfoPKDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainInfoPKDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
        End Sub

        Public Function NewM_NkyShainInfoPKRow() As M_NkyShainInfoPKRow
            Return CType(Me.NewRow(), M_NkyShainInfoPKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainInfoPKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainInfoPKRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainInfoPKRowChanged(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainInfoPKRowChanging(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainInfoPKRowDeleted(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainInfoPKRowDeleting(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainInfoPKRow(ByVal row As M_NkyShainInfoPKRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoPKRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainInfoPK As M_NkyShainInfoPKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainInfoPK = CType(Me.Table, M_NkyShainInfoPKDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainInfoPK.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainInfoPK.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainInfoPK.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainInfoPK.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoPKRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainInfoPKRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainInfoPKRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainInfoPKRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainRyoritsuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainRyoritsu As M_NkyShainRyoritsuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainRyoritsu() As M_NkyShainRyoritsuDataTable
        Get
            Return Me.tableM_NkyShainRyoritsu
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainRyoritsuData = CType(MyBase.Clone(), NkyShainRyoritsuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainRyoritsu = CType(MyBase.Tables("M_NkyShainRyoritsu"), M_NkyShainRyoritsuDataTable)
        If Me.tableM_NkyShainRyoritsu IsNot Nothing Then
            Me.tableM_NkyShainRyoritsu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainRyoritsuData"
        Me.tableM_NkyShainRyoritsu = New M_NkyShainRyoritsuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainRyoritsu)
    End Sub

    Public Delegate Sub M_NkyShainRyoritsuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainRyoritsuRowChangeEvent)

    Partial Public Class M_NkyShainRyoritsuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainRyoritsuRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnHokenShubetsu As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnZentaiRyoritsu As Global.System.Data.DataColumn

        Private columnRyoritsu As Global.System.Data.DataColumn

        Private columnSanteiHokenryo As Global.System.Data.DataColumn

        Private columnHokenryo As Global.System.Data.DataColumn

        Private columnHokenryoKbn As Global.System.Data.DataColumn

        Private columnKaishaHokenryo As Global.System.Data.DataColumn

        Private columnKaishaHokenryoKbn As Global.System.Data.DataColumn

        Private columnComment As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnChohyo As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainRyoritsu"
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property HokenShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenShubetsu
            End Get
        End Property

        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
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

        Public ReadOnly Property SanteiHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanteiHokenryo
            End Get
        End Property

        Public ReadOnly Property HokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenryo
            End Get
        End Property

        Public ReadOnly Property HokenryoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenryoKbn
            End Get
        End Property

        Public ReadOnly Property KaishaHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaishaHokenryo
            End Get
        End Property

        Public ReadOnly Property KaishaHokenryoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaishaHokenryoKbn
            End Get
        End Property

        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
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

        Public ReadOnly Property ChohyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChohyo
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainRyoritsuRow
            Get
                Return CType(Me.Rows(index), M_NkyShainRyoritsuRow)
            End Get
        End Property

        Public Event M_NkyShainRyoritsuRowChanging As M_NkyShainRyoritsuRowChangeEventHandler

        Public Event M_NkyShainRyoritsuRowChanged As M_NkyShainRyoritsuRowChangeEventHandler

        Public Event M_NkyShainRyoritsuRowDeleting As M_NkyShainRyoritsuRowChangeEventHandler

        Public Event M_NkyShainRyoritsuRowDeleted As M_NkyShainRyoritsuRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainRyoritsuRow(ByVal row As M_NkyShainRyoritsuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShainRyoritsuRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pHokenShubetsu As Integer, ByVal pEndYmd As String, ByVal pStartYmd As String, ByVal pZentaiRyoritsu As Decimal, ByVal pRyoritsu As Decimal, ByVal pSanteiHokenryo As Decimal, ByVal pHokenryo As Decimal, ByVal pHokenryoKbn As Boolean, ByVal pKaishaHokenryo As Decimal, ByVal pKaishaHokenryoKbn As Boolean, ByVal pComment As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pChohyo As String) As M_NkyShainRyoritsuRow
            Dim rowM_NkyShainRyoritsuRow As M_NkyShainRyoritsuRow = CType(Me.NewRow(), M_NkyShainRyoritsuRow)
            rowM_NkyShainRyoritsuRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKanriID, pHokenShubetsu, pEndYmd, pStartYmd, pZentaiRyoritsu, pRyoritsu, pSanteiHokenryo, pHokenryo, pHokenryoKbn, pKaishaHokenryo, pKaishaHokenryoKbn, pComment, pRowVersion, pLastUpdateUserID, pLastUpdateTime, pChohyo}
            Me.Rows.Add(rowM_NkyShainRyoritsuRow)
            Return rowM_NkyShainRyoritsuRow
        End Function

        Public Function FindByJimushoIDNaibuIDKanriIDHokenShubetsuStartYmd(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pHokenShubetsu As Integer, ByVal pStartYmd As String) As M_NkyShainRyoritsuRow
            For Each row As M_NkyShainRyoritsuRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKanriID), CType(pKanriID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnHokenShubetsu), CType(pHokenShubetsu, Object)) AndAlso Global.System.Object.Equals(row(Me.columnStartYmd), CType(pStartYmd, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainRyoritsuDataTable = CType(MyBase.Clone(), M_NkyShainRyoritsuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainRyoritsuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnHokenShubetsu = MyBase.Columns("HokenShubetsu")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnZentaiRyoritsu = MyBase.Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = MyBase.Columns("Ryoritsu")
            Me.columnSanteiHokenryo = MyBase.Columns("SanteiHokenryo")
            Me.columnHokenryo = MyBase.Columns("Hokenryo")
            Me.columnHokenryoKbn = MyBase.Columns("HokenryoKbn")
            Me.columnKaishaHokenryo = MyBase.Columns("KaishaHokenryo")
            Me.columnKaishaHokenryoKbn = MyBase.Columns("KaishaHokenryoKbn")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnChohyo = MyBase.Columns("Chohyo")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnHokenShubetsu = New Global.System.Data.DataColumn("HokenShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenShubetsu)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnZentaiRyoritsu = New Global.System.Data.DataColumn("ZentaiRyoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZentaiRyoritsu)
            Me.columnRyoritsu = New Global.System.Data.DataColumn("Ryoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRyoritsu)
            Me.columnSanteiHokenryo = New Global.System.Data.DataColumn("SanteiHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanteiHokenryo)
            Me.columnHokenryo = New Global.System.Data.DataColumn("Hokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenryo)
            Me.columnHokenryoKbn = New Global.System.Data.DataColumn("HokenryoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenryoKbn)
            Me.columnKaishaHokenryo = New Global.System.Data.DataColumn("KaishaHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaishaHokenryo)
            Me.columnKaishaHokenryoKbn = New Global.System.Data.DataColumn("KaishaHokenryoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaishaHokenryoKbn)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnChohyo = New Global.System.Data.DataColumn("Chohyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChohyo)
        End Sub

        Public Function NewM_NkyShainRyoritsuRow() As M_NkyShainRyoritsuRow
            Return CType(Me.NewRow(), M_NkyShainRyoritsuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainRyoritsuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainRyoritsuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainRyoritsuRowChanged(Me, New M_NkyShainRyoritsuRowChangeEvent(CType(e.Row, M_NkyShainRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainRyoritsuRowChanging(Me, New M_NkyShainRyoritsuRowChangeEvent(CType(e.Row, M_NkyShainRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainRyoritsuRowDeleted(Me, New M_NkyShainRyoritsuRowChangeEvent(CType(e.Row, M_NkyShainRyoritsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainRyoritsuRowDeleting(Me, New M_NkyShainRyoritsuRowChangeEvent(CType(e.Row, M_NkyShainRyoritsuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainRyoritsuRow(ByVal row As M_NkyShainRyoritsuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainRyoritsuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainRyoritsu As M_NkyShainRyoritsuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainRyoritsu = CType(Me.Table, M_NkyShainRyoritsuDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenShubetsu() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenShubetsu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZentaiRyoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRyoritsu() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Ryoritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSanteiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property SanteiHokenryo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Hokenryo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenryoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenryoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKaishaHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaishaHokenryo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKaishaHokenryoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaishaHokenryoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NComment() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property Comment() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainRyoritsu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainRyoritsu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NChohyo() As Object
            Get
                Return Me(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Chohyo() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainRyoritsu.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainRyoritsu.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainRyoritsu.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName)
        End Function

        Public Sub SetHokenShubetsuNull()
            Me(Me.tableM_NkyShainRyoritsu.HokenShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainRyoritsu.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainRyoritsu.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZentaiRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetZentaiRyoritsuNull()
            Me(Me.tableM_NkyShainRyoritsu.ZentaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName)
        End Function

        Public Sub SetRyoritsuNull()
            Me(Me.tableM_NkyShainRyoritsu.RyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSanteiHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName)
        End Function

        Public Sub SetSanteiHokenryoNull()
            Me(Me.tableM_NkyShainRyoritsu.SanteiHokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName)
        End Function

        Public Sub SetHokenryoNull()
            Me(Me.tableM_NkyShainRyoritsu.HokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenryoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName)
        End Function

        Public Sub SetHokenryoKbnNull()
            Me(Me.tableM_NkyShainRyoritsu.HokenryoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaishaHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName)
        End Function

        Public Sub SetKaishaHokenryoNull()
            Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaishaHokenryoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName)
        End Function

        Public Sub SetKaishaHokenryoKbnNull()
            Me(Me.tableM_NkyShainRyoritsu.KaishaHokenryoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName)
        End Function

        Public Sub SetCommentNull()
            Me(Me.tableM_NkyShainRyoritsu.CommentColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainRyoritsu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainRyoritsu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainRyoritsu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChohyoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName)
        End Function

        Public Sub SetChohyoNull()
            Me(Me.tableM_NkyShainRyoritsu.ChohyoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainRyoritsuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainRyoritsuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainRyoritsuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainRyoritsuRow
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

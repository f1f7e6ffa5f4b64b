' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainKanyuRirekiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainKanyuRireki As M_NkyShainKanyuRirekiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainKanyuRireki() As M_NkyShainKanyuRirekiDataTable
        Get
            Return Me.tableM_NkyShainKanyuRireki
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainKanyuRirekiData = CType(MyBase.Clone(), NkyShainKanyuRirekiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainKanyuRireki = CType(MyBase.Tables("M_NkyShainKanyuRireki"), M_NkyShainKanyuRirekiDataTable)
        If Me.tableM_NkyShainKanyuRireki IsNot Nothing Then
            Me.tableM_NkyShainKanyuRireki.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainKanyuRirekiData"
        Me.tableM_NkyShainKanyuRireki = New M_NkyShainKanyuRirekiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainKanyuRireki)
    End Sub

    Public Delegate Sub M_NkyShainKanyuRirekiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainKanyuRirekiRowChangeEvent)

    Partial Public Class M_NkyShainKanyuRirekiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainKanyuRirekiRow)

        Private columnHihokenshaKbn As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnHokenShubetsu As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShikakuShutokuKbn As Global.System.Data.DataColumn

        Private columnRirekiUpdateKbn As Global.System.Data.DataColumn

        Private columnMeisaiComment As Global.System.Data.DataColumn

        Private columnListComment As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainKanyuRireki"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property HihokenshaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHihokenshaKbn
            End Get
        End Property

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

        Public ReadOnly Property ShikakuShutokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuShutokuKbn
            End Get
        End Property

        Public ReadOnly Property RirekiUpdateKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRirekiUpdateKbn
            End Get
        End Property

        Public ReadOnly Property MeisaiCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiComment
            End Get
        End Property

        Public ReadOnly Property ListCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListComment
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainKanyuRirekiRow
            Get
                Return CType(Me.Rows(index), M_NkyShainKanyuRirekiRow)
            End Get
        End Property

        Public Event M_NkyShainKanyuRirekiRowChanging As M_NkyShainKanyuRirekiRowChangeEventHandler

        Public Event M_NkyShainKanyuRirekiRowChanged As M_NkyShainKanyuRirekiRowChangeEventHandler

        Public Event M_NkyShainKanyuRirekiRowDeleting As M_NkyShainKanyuRirekiRowChangeEventHandler

        Public Event M_NkyShainKanyuRirekiRowDeleted As M_NkyShainKanyuRirekiRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainKanyuRirekiRow(ByVal row As M_NkyShainKanyuRirekiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShainKanyuRirekiRow(ByVal pHihokenshaKbn As Boolean, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pHokenShubetsu As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShikakuShutokuKbn As String, ByVal pRirekiUpdateKbn As String, ByVal pMeisaiComment As String, ByVal pListComment As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShainKanyuRirekiRow
            Dim rowM_NkyShainKanyuRirekiRow As M_NkyShainKanyuRirekiRow = CType(Me.NewRow(), M_NkyShainKanyuRirekiRow)
            rowM_NkyShainKanyuRirekiRow.ItemArray = New Object() {pHihokenshaKbn, pJimushoID, pNaibuID, pKanriID, pHokenShubetsu, pStartYmd, pEndYmd, pShikakuShutokuKbn, pRirekiUpdateKbn, pMeisaiComment, pListComment, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShainKanyuRirekiRow)
            Return rowM_NkyShainKanyuRirekiRow
        End Function

        Public Function FindByJimushoIDNaibuIDKanriIDHokenShubetsuStartYmd(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pHokenShubetsu As Integer, ByVal pStartYmd As String) As M_NkyShainKanyuRirekiRow
            For Each row As M_NkyShainKanyuRirekiRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKanriID), CType(pKanriID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnHokenShubetsu), CType(pHokenShubetsu, Object)) AndAlso Global.System.Object.Equals(row(Me.columnStartYmd), CType(pStartYmd, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainKanyuRirekiDataTable = CType(MyBase.Clone(), M_NkyShainKanyuRirekiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainKanyuRirekiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnHihokenshaKbn = MyBase.Columns("HihokenshaKbn")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnHokenShubetsu = MyBase.Columns("HokenShubetsu")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikakuShutokuKbn = MyBase.Columns("ShikakuShutokuKbn")
            Me.columnRirekiUpdateKbn = MyBase.Columns("RirekiUpdateKbn")
            Me.columnMeisaiComment = MyBase.Columns("MeisaiComment")
            Me.columnListComment = MyBase.Columns("ListComment")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnHihokenshaKbn = New Global.System.Data.DataColumn("HihokenshaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHihokenshaKbn)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnHokenShubetsu = New Global.System.Data.DataColumn("HokenShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenShubetsu)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikakuShutokuKbn = New Global.System.Data.DataColumn("ShikakuShutokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuShutokuKbn)
            Me.columnRirekiUpdateKbn = New Global.System.Data.DataColumn("RirekiUpdateKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRirekiUpdateKbn)
            Me.columnMeisaiComment = New Global.System.Data.DataColumn("MeisaiComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiComment)
            Me.columnListComment = New Global.System.Data.DataColumn("ListComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListComment)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShainKanyuRirekiRow() As M_NkyShainKanyuRirekiRow
            Return CType(Me.NewRow(), M_NkyShainKanyuRirekiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainKanyuRirekiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainKanyuRirekiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainKanyuRirekiRowChanged(Me, New M_NkyShainKanyuRirekiRowChangeEvent(CType(e.Row, M_NkyShainKanyuRirekiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainKanyuRirekiRowChanging(Me, New M_NkyShainKanyuRirekiRowChangeEvent(CType(e.Row, M_NkyShainKanyuRirekiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainKanyuRirekiRowDeleted(Me, New M_NkyShainKanyuRirekiRowChangeEvent(CType(e.Row, M_NkyShainKanyuRirekiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainKanyuRirekiRowDeleting(Me, New M_NkyShainKanyuRirekiRowChangeEvent(CType(e.Row, M_NkyShainKanyuRirekiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainKanyuRirekiRow(ByVal row As M_NkyShainKanyuRirekiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainKanyuRirekiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainKanyuRireki As M_NkyShainKanyuRirekiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainKanyuRireki = CType(Me.Table, M_NkyShainKanyuRirekiDataTable)
        End Sub

        Public Property NHihokenshaKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HihokenshaKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenShubetsu() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenShubetsu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikakuShutokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikakuShutokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRirekiUpdateKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property RirekiUpdateKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMeisaiComment() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property MeisaiComment() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property NListComment() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property ListComment() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKanyuRireki' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKanyuRireki' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsHihokenshaKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName)
        End Function

        Public Sub SetHihokenshaKbnNull()
            Me(Me.tableM_NkyShainKanyuRireki.HihokenshaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainKanyuRireki.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainKanyuRireki.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainKanyuRireki.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName)
        End Function

        Public Sub SetHokenShubetsuNull()
            Me(Me.tableM_NkyShainKanyuRireki.HokenShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainKanyuRireki.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainKanyuRireki.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikakuShutokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName)
        End Function

        Public Sub SetShikakuShutokuKbnNull()
            Me(Me.tableM_NkyShainKanyuRireki.ShikakuShutokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRirekiUpdateKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName)
        End Function

        Public Sub SetRirekiUpdateKbnNull()
            Me(Me.tableM_NkyShainKanyuRireki.RirekiUpdateKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMeisaiCommentNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName)
        End Function

        Public Sub SetMeisaiCommentNull()
            Me(Me.tableM_NkyShainKanyuRireki.MeisaiCommentColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsListCommentNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName)
        End Function

        Public Sub SetListCommentNull()
            Me(Me.tableM_NkyShainKanyuRireki.ListCommentColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainKanyuRireki.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainKanyuRireki.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainKanyuRireki.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainKanyuRirekiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainKanyuRirekiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainKanyuRirekiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainKanyuRirekiRow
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

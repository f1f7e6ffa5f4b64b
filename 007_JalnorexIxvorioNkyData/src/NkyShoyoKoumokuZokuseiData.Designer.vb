' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoKoumokuZokuseiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoKoumokuZokusei As M_NkyShoyoKoumokuZokuseiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoKoumokuZokusei() As M_NkyShoyoKoumokuZokuseiDataTable
        Get
            Return Me.tableM_NkyShoyoKoumokuZokusei
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoKoumokuZokuseiData = CType(MyBase.Clone(), NkyShoyoKoumokuZokuseiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoKoumokuZokusei = CType(MyBase.Tables("M_NkyShoyoKoumokuZokusei"), M_NkyShoyoKoumokuZokuseiDataTable)
        If Me.tableM_NkyShoyoKoumokuZokusei IsNot Nothing Then
            Me.tableM_NkyShoyoKoumokuZokusei.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoKoumokuZokuseiData"
        Me.tableM_NkyShoyoKoumokuZokusei = New M_NkyShoyoKoumokuZokuseiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoKoumokuZokusei)
    End Sub

    Public Delegate Sub M_NkyShoyoKoumokuZokuseiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoKoumokuZokuseiRowChangeEvent)

    Partial Public Class M_NkyShoyoKoumokuZokuseiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoKoumokuZokuseiRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiName As Global.System.Data.DataColumn

        Private columnComment As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoKoumokuZokusei"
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

        Public ReadOnly Property KoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuZokuseiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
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

        Public ReadOnly Property KoumokuZokuseiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiName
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

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoKoumokuZokuseiRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoKoumokuZokuseiRow)
            End Get
        End Property

        Public Event M_NkyShoyoKoumokuZokuseiRowChanging As M_NkyShoyoKoumokuZokuseiRowChangeEventHandler

        Public Event M_NkyShoyoKoumokuZokuseiRowChanged As M_NkyShoyoKoumokuZokuseiRowChangeEventHandler

        Public Event M_NkyShoyoKoumokuZokuseiRowDeleting As M_NkyShoyoKoumokuZokuseiRowChangeEventHandler

        Public Event M_NkyShoyoKoumokuZokuseiRowDeleted As M_NkyShoyoKoumokuZokuseiRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoKoumokuZokuseiRow(ByVal row As M_NkyShoyoKoumokuZokuseiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoKoumokuZokuseiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuZokuseiCode As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuZokuseiName As String, ByVal pComment As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShoyoKoumokuZokuseiRow
            Dim rowM_NkyShoyoKoumokuZokuseiRow As M_NkyShoyoKoumokuZokuseiRow = CType(Me.NewRow(), M_NkyShoyoKoumokuZokuseiRow)
            rowM_NkyShoyoKoumokuZokuseiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuZokuseiCode, pStartYmd, pEndYmd, pKoumokuZokuseiName, pComment, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShoyoKoumokuZokuseiRow)
            Return rowM_NkyShoyoKoumokuZokuseiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoKoumokuZokuseiDataTable = CType(MyBase.Clone(), M_NkyShoyoKoumokuZokuseiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoKoumokuZokuseiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuZokuseiName = MyBase.Columns("KoumokuZokuseiName")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuZokuseiCode = New Global.System.Data.DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuZokuseiName = New Global.System.Data.DataColumn("KoumokuZokuseiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiName)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShoyoKoumokuZokuseiRow() As M_NkyShoyoKoumokuZokuseiRow
            Return CType(Me.NewRow(), M_NkyShoyoKoumokuZokuseiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoKoumokuZokuseiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoKoumokuZokuseiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoKoumokuZokuseiRowChanged(Me, New M_NkyShoyoKoumokuZokuseiRowChangeEvent(CType(e.Row, M_NkyShoyoKoumokuZokuseiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoKoumokuZokuseiRowChanging(Me, New M_NkyShoyoKoumokuZokuseiRowChangeEvent(CType(e.Row, M_NkyShoyoKoumokuZokuseiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoKoumokuZokuseiRowDeleted(Me, New M_NkyShoyoKoumokuZokuseiRowChangeEvent(CType(e.Row, M_NkyShoyoKoumokuZokuseiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoKoumokuZokuseiRowDeleting(Me, New M_NkyShoyoKoumokuZokuseiRowChangeEvent(CType(e.Row, M_NkyShoyoKoumokuZokuseiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoKoumokuZokuseiRow(ByVal row As M_NkyShoyoKoumokuZokuseiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoKoumokuZokuseiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoKoumokuZokusei As M_NkyShoyoKoumokuZokuseiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoKoumokuZokusei = CType(Me.Table, M_NkyShoyoKoumokuZokuseiDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NComment() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property Comment() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoKoumokuZokusei' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoKoumokuZokusei' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiNameNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.KoumokuZokuseiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName)
        End Function

        Public Sub SetCommentNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.CommentColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoKoumokuZokusei.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoKoumokuZokuseiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoKoumokuZokuseiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoKoumokuZokuseiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoKoumokuZokuseiRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoLayoutData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoLayout As M_NkyShoyoLayoutDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoLayout() As M_NkyShoyoLayoutDataTable
        Get
            Return Me.tableM_NkyShoyoLayout
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoLayoutData = CType(MyBase.Clone(), NkyShoyoLayoutData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoLayout = CType(MyBase.Tables("M_NkyShoyoLayout"), M_NkyShoyoLayoutDataTable)
        If Me.tableM_NkyShoyoLayout IsNot Nothing Then
            Me.tableM_NkyShoyoLayout.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoLayoutData"
        Me.tableM_NkyShoyoLayout = New M_NkyShoyoLayoutDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoLayout)
    End Sub

    Public Delegate Sub M_NkyShoyoLayoutRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoLayoutRowChangeEvent)

    Partial Public Class M_NkyShoyoLayoutDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoLayoutRow)

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKoumokuDisplayName As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuHyojiNameKbn As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnKoumokuLayoutID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoLayout"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        Public ReadOnly Property KoumokuDisplayNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuDisplayName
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

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Public ReadOnly Property KoumokuHyojiNameKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuHyojiNameKbn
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

        Public ReadOnly Property KoumokuLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuLayoutID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoLayoutRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoLayoutRow)
            End Get
        End Property

        Public Event M_NkyShoyoLayoutRowChanging As M_NkyShoyoLayoutRowChangeEventHandler

        Public Event M_NkyShoyoLayoutRowChanged As M_NkyShoyoLayoutRowChangeEventHandler

        Public Event M_NkyShoyoLayoutRowDeleting As M_NkyShoyoLayoutRowChangeEventHandler

        Public Event M_NkyShoyoLayoutRowDeleted As M_NkyShoyoLayoutRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoLayoutRow(ByVal row As M_NkyShoyoLayoutRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoLayoutRow(ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKoumokuDisplayName As String, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuHyojiNameKbn As Boolean, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pKoumokuLayoutID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pRowVersion As Byte()) As M_NkyShoyoLayoutRow
            Dim rowM_NkyShoyoLayoutRow As M_NkyShoyoLayoutRow = CType(Me.NewRow(), M_NkyShoyoLayoutRow)
            rowM_NkyShoyoLayoutRow.ItemArray = New Object() {pKoumokuKbn, pKoumokuID, pKoumokuDisplayName, pJimushoID, pNaibuID, pKoyouKbnID, pKoumokuHyojiNameKbn, pLastUpdateUserID, pLastUpdateTime, pKoumokuLayoutID, pStartYmd, pEndYmd, pRowVersion}
            Me.Rows.Add(rowM_NkyShoyoLayoutRow)
            Return rowM_NkyShoyoLayoutRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoLayoutDataTable = CType(MyBase.Clone(), M_NkyShoyoLayoutDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoLayoutDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuDisplayName = MyBase.Columns("KoumokuDisplayName")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuHyojiNameKbn = MyBase.Columns("KoumokuHyojiNameKbn")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnKoumokuLayoutID = MyBase.Columns("KoumokuLayoutID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuDisplayName = New Global.System.Data.DataColumn("KoumokuDisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuDisplayName)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuHyojiNameKbn = New Global.System.Data.DataColumn("KoumokuHyojiNameKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuHyojiNameKbn)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnKoumokuLayoutID = New Global.System.Data.DataColumn("KoumokuLayoutID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuLayoutID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyShoyoLayoutRow() As M_NkyShoyoLayoutRow
            Return CType(Me.NewRow(), M_NkyShoyoLayoutRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoLayoutRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoLayoutRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoLayoutRowChanged(Me, New M_NkyShoyoLayoutRowChangeEvent(CType(e.Row, M_NkyShoyoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoLayoutRowChanging(Me, New M_NkyShoyoLayoutRowChangeEvent(CType(e.Row, M_NkyShoyoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoLayoutRowDeleted(Me, New M_NkyShoyoLayoutRowChangeEvent(CType(e.Row, M_NkyShoyoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoLayoutRowDeleting(Me, New M_NkyShoyoLayoutRowChangeEvent(CType(e.Row, M_NkyShoyoLayoutRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoLayoutRow(ByVal row As M_NkyShoyoLayoutRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoLayoutRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoLayout As M_NkyShoyoLayoutDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoLayout = CType(Me.Table, M_NkyShoyoLayoutDataTable)
        End Sub

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuHyojiNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuHyojiNameKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoLayout' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoLayout' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyShoyoLayout.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyShoyoLayout.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableM_NkyShoyoLayout.KoumokuDisplayNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoLayout.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShoyoLayout.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyShoyoLayout.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuHyojiNameKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuHyojiNameKbnNull()
            Me(Me.tableM_NkyShoyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoLayout.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoLayout.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuLayoutIDNull()
            Me(Me.tableM_NkyShoyoLayout.KoumokuLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoLayout.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoLayout.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoLayout.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoLayoutRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoLayoutRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoLayoutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoLayoutRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyJimushoInfoData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyJimushoInfo As M_NkyJimushoInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyJimushoInfo() As M_NkyJimushoInfoDataTable
        Get
            Return Me.tableM_NkyJimushoInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyJimushoInfoData = CType(MyBase.Clone(), NkyJimushoInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyJimushoInfo = CType(MyBase.Tables("M_NkyJimushoInfo"), M_NkyJimushoInfoDataTable)
        If Me.tableM_NkyJimushoInfo IsNot Nothing Then
            Me.tableM_NkyJimushoInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyJimushoInfoData"
        Me.tableM_NkyJimushoInfo = New M_NkyJimushoInfoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyJimushoInfo)
    End Sub

    Public Delegate Sub M_NkyJimushoInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyJimushoInfoRowChangeEvent)

    Partial Public Class M_NkyJimushoInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyJimushoInfoRow)

        Private columnKaniYoshikiKbn As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyJimushoInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KaniYoshikiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaniYoshikiKbn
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

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyJimushoInfoRow
            Get
                Return CType(Me.Rows(index), M_NkyJimushoInfoRow)
            End Get
        End Property

        Public Event M_NkyJimushoInfoRowChanging As M_NkyJimushoInfoRowChangeEventHandler

        Public Event M_NkyJimushoInfoRowChanged As M_NkyJimushoInfoRowChangeEventHandler

        Public Event M_NkyJimushoInfoRowDeleting As M_NkyJimushoInfoRowChangeEventHandler

        Public Event M_NkyJimushoInfoRowDeleted As M_NkyJimushoInfoRowChangeEventHandler

        Public Overloads Sub AddM_NkyJimushoInfoRow(ByVal row As M_NkyJimushoInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyJimushoInfoRow(ByVal pKaniYoshikiKbn As String, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pJimushoID As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pRowVersion As Byte()) As M_NkyJimushoInfoRow
            Dim rowM_NkyJimushoInfoRow As M_NkyJimushoInfoRow = CType(Me.NewRow(), M_NkyJimushoInfoRow)
            rowM_NkyJimushoInfoRow.ItemArray = New Object() {pKaniYoshikiKbn, pLastUpdateUserID, pLastUpdateTime, pJimushoID, pStartYmd, pEndYmd, pRowVersion}
            Me.Rows.Add(rowM_NkyJimushoInfoRow)
            Return rowM_NkyJimushoInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyJimushoInfoDataTable = CType(MyBase.Clone(), M_NkyJimushoInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyJimushoInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKaniYoshikiKbn = MyBase.Columns("KaniYoshikiKbn")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnKaniYoshikiKbn = New Global.System.Data.DataColumn("KaniYoshikiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaniYoshikiKbn)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyJimushoInfoRow() As M_NkyJimushoInfoRow
            Return CType(Me.NewRow(), M_NkyJimushoInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyJimushoInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyJimushoInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyJimushoInfoRowChanged(Me, New M_NkyJimushoInfoRowChangeEvent(CType(e.Row, M_NkyJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyJimushoInfoRowChanging(Me, New M_NkyJimushoInfoRowChangeEvent(CType(e.Row, M_NkyJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyJimushoInfoRowDeleted(Me, New M_NkyJimushoInfoRowChangeEvent(CType(e.Row, M_NkyJimushoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyJimushoInfoRowDeleting(Me, New M_NkyJimushoInfoRowChangeEvent(CType(e.Row, M_NkyJimushoInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyJimushoInfoRow(ByVal row As M_NkyJimushoInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyJimushoInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyJimushoInfo As M_NkyJimushoInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyJimushoInfo = CType(Me.Table, M_NkyJimushoInfoDataTable)
        End Sub

        Public Property NKaniYoshikiKbn() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaniYoshikiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyJimushoInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyJimushoInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKaniYoshikiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName)
        End Function

        Public Sub SetKaniYoshikiKbnNull()
            Me(Me.tableM_NkyJimushoInfo.KaniYoshikiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyJimushoInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyJimushoInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyJimushoInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyJimushoInfo.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyJimushoInfo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyJimushoInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyJimushoInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyJimushoInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyJimushoInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyJimushoInfoRow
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

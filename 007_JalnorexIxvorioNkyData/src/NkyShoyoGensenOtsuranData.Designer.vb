' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoGensenOtsuranData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoGensenOtsuran As M_NkyShoyoGensenOtsuranDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoGensenOtsuran() As M_NkyShoyoGensenOtsuranDataTable
        Get
            Return Me.tableM_NkyShoyoGensenOtsuran
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoGensenOtsuranData = CType(MyBase.Clone(), NkyShoyoGensenOtsuranData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoGensenOtsuran = CType(MyBase.Tables("M_NkyShoyoGensenOtsuran"), M_NkyShoyoGensenOtsuranDataTable)
        If Me.tableM_NkyShoyoGensenOtsuran IsNot Nothing Then
            Me.tableM_NkyShoyoGensenOtsuran.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoGensenOtsuranData"
        Me.tableM_NkyShoyoGensenOtsuran = New M_NkyShoyoGensenOtsuranDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoGensenOtsuran)
    End Sub

    Public Delegate Sub M_NkyShoyoGensenOtsuranRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoGensenOtsuranRowChangeEvent)

    Partial Public Class M_NkyShoyoGensenOtsuranDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoGensenOtsuranRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnGyoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShahoKojo As Global.System.Data.DataColumn

        Private columnGensenZeiRitsu As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoGensenOtsuran"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property GyoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGyoID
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

        Public ReadOnly Property ShahoKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojo
            End Get
        End Property

        Public ReadOnly Property GensenZeiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenZeiRitsu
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoGensenOtsuranRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoGensenOtsuranRow)
            End Get
        End Property

        Public Event M_NkyShoyoGensenOtsuranRowChanging As M_NkyShoyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyShoyoGensenOtsuranRowChanged As M_NkyShoyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyShoyoGensenOtsuranRowDeleting As M_NkyShoyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyShoyoGensenOtsuranRowDeleted As M_NkyShoyoGensenOtsuranRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoGensenOtsuranRow(ByVal row As M_NkyShoyoGensenOtsuranRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoGensenOtsuranRow(ByVal pJimushoID As String, ByVal pGyoID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShahoKojo As Decimal, ByVal pGensenZeiRitsu As Decimal, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShoyoGensenOtsuranRow
            Dim rowM_NkyShoyoGensenOtsuranRow As M_NkyShoyoGensenOtsuranRow = CType(Me.NewRow(), M_NkyShoyoGensenOtsuranRow)
            rowM_NkyShoyoGensenOtsuranRow.ItemArray = New Object() {pJimushoID, pGyoID, pStartYmd, pEndYmd, pShahoKojo, pGensenZeiRitsu, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShoyoGensenOtsuranRow)
            Return rowM_NkyShoyoGensenOtsuranRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoGensenOtsuranDataTable = CType(MyBase.Clone(), M_NkyShoyoGensenOtsuranDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoGensenOtsuranDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnGyoID = MyBase.Columns("GyoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShahoKojo = MyBase.Columns("ShahoKojo")
            Me.columnGensenZeiRitsu = MyBase.Columns("GensenZeiRitsu")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnGyoID = New Global.System.Data.DataColumn("GyoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGyoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShahoKojo = New Global.System.Data.DataColumn("ShahoKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojo)
            Me.columnGensenZeiRitsu = New Global.System.Data.DataColumn("GensenZeiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenZeiRitsu)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShoyoGensenOtsuranRow() As M_NkyShoyoGensenOtsuranRow
            Return CType(Me.NewRow(), M_NkyShoyoGensenOtsuranRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoGensenOtsuranRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoGensenOtsuranRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoGensenOtsuranRowChanged(Me, New M_NkyShoyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoGensenOtsuranRowChanging(Me, New M_NkyShoyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoGensenOtsuranRowDeleted(Me, New M_NkyShoyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoGensenOtsuranRowDeleting(Me, New M_NkyShoyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyShoyoGensenOtsuranRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoGensenOtsuranRow(ByVal row As M_NkyShoyoGensenOtsuranRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoGensenOtsuranRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoGensenOtsuran As M_NkyShoyoGensenOtsuranDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoGensenOtsuran = CType(Me.Table, M_NkyShoyoGensenOtsuranDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property GyoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojo() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGensenZeiRitsu() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property GensenZeiRitsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoGensenOtsuran' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoGensenOtsuran' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGyoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName)
        End Function

        Public Sub SetGyoIDNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.GyoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoKojoNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.ShahoKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGensenZeiRitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName)
        End Function

        Public Sub SetGensenZeiRitsuNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.GensenZeiRitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoGensenOtsuranRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoGensenOtsuranRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoGensenOtsuranRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoGensenOtsuranRow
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

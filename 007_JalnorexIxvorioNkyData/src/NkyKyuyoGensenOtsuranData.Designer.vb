' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoGensenOtsuranData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoGensenOtsuran As M_NkyKyuyoGensenOtsuranDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoGensenOtsuran() As M_NkyKyuyoGensenOtsuranDataTable
        Get
            Return Me.tableM_NkyKyuyoGensenOtsuran
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoGensenOtsuranData = CType(MyBase.Clone(), NkyKyuyoGensenOtsuranData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoGensenOtsuran = CType(MyBase.Tables("M_NkyKyuyoGensenOtsuran"), M_NkyKyuyoGensenOtsuranDataTable)
        If Me.tableM_NkyKyuyoGensenOtsuran IsNot Nothing Then
            Me.tableM_NkyKyuyoGensenOtsuran.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoGensenOtsuranData"
        Me.tableM_NkyKyuyoGensenOtsuran = New M_NkyKyuyoGensenOtsuranDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoGensenOtsuran)
    End Sub

    Public Delegate Sub M_NkyKyuyoGensenOtsuranRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoGensenOtsuranRowChangeEvent)

    Partial Public Class M_NkyKyuyoGensenOtsuranDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoGensenOtsuranRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnGyoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShahoKojo As Global.System.Data.DataColumn

        Private columnRitsu As Global.System.Data.DataColumn

        Private columnKasan As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoGensenOtsuran"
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

        Public ReadOnly Property RitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRitsu
            End Get
        End Property

        Public ReadOnly Property KasanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKasan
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoGensenOtsuranRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoGensenOtsuranRow)
            End Get
        End Property

        Public Event M_NkyKyuyoGensenOtsuranRowChanging As M_NkyKyuyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranRowChanged As M_NkyKyuyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranRowDeleting As M_NkyKyuyoGensenOtsuranRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranRowDeleted As M_NkyKyuyoGensenOtsuranRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoGensenOtsuranRow(ByVal row As M_NkyKyuyoGensenOtsuranRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoGensenOtsuranRow(ByVal pJimushoID As String, ByVal pGyoID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShahoKojo As Decimal, ByVal pRitsu As Decimal, ByVal pKasan As Decimal, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoGensenOtsuranRow
            Dim rowM_NkyKyuyoGensenOtsuranRow As M_NkyKyuyoGensenOtsuranRow = CType(Me.NewRow(), M_NkyKyuyoGensenOtsuranRow)
            rowM_NkyKyuyoGensenOtsuranRow.ItemArray = New Object() {pJimushoID, pGyoID, pStartYmd, pEndYmd, pShahoKojo, pRitsu, pKasan, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoGensenOtsuranRow)
            Return rowM_NkyKyuyoGensenOtsuranRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoGensenOtsuranDataTable = CType(MyBase.Clone(), M_NkyKyuyoGensenOtsuranDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoGensenOtsuranDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnGyoID = MyBase.Columns("GyoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShahoKojo = MyBase.Columns("ShahoKojo")
            Me.columnRitsu = MyBase.Columns("Ritsu")
            Me.columnKasan = MyBase.Columns("Kasan")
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
            Me.columnRitsu = New Global.System.Data.DataColumn("Ritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRitsu)
            Me.columnKasan = New Global.System.Data.DataColumn("Kasan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKasan)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKyuyoGensenOtsuranRow() As M_NkyKyuyoGensenOtsuranRow
            Return CType(Me.NewRow(), M_NkyKyuyoGensenOtsuranRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoGensenOtsuranRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoGensenOtsuranRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranRowChanged(Me, New M_NkyKyuyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranRowChanging(Me, New M_NkyKyuyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranRowDeleted(Me, New M_NkyKyuyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranRowDeleting(Me, New M_NkyKyuyoGensenOtsuranRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoGensenOtsuranRow(ByVal row As M_NkyKyuyoGensenOtsuranRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoGensenOtsuranRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoGensenOtsuran As M_NkyKyuyoGensenOtsuranDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoGensenOtsuran = CType(Me.Table, M_NkyKyuyoGensenOtsuranDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property GyoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoKojo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRitsu() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Ritsu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKasan() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kasan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoGensenOtsuran' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoGensenOtsuran' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGyoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName)
        End Function

        Public Sub SetGyoIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.GyoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoKojoNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.ShahoKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName)
        End Function

        Public Sub SetRitsuNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.RitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKasanNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName)
        End Function

        Public Sub SetKasanNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.KasanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuran.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoGensenOtsuranRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoGensenOtsuranRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoGensenOtsuranRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoGensenOtsuranRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmBankData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmBank As M_CmmBankDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmBank() As M_CmmBankDataTable
        Get
            Return Me.tableM_CmmBank
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmBankData = CType(MyBase.Clone(), CmmBankData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmBank = CType(MyBase.Tables("M_CmmBank"), M_CmmBankDataTable)
        If Me.tableM_CmmBank IsNot Nothing Then
            Me.tableM_CmmBank.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmBankData"
        Me.tableM_CmmBank = New M_CmmBankDataTable()
        MyBase.Tables.Add(Me.tableM_CmmBank)
    End Sub

    Public Delegate Sub M_CmmBankRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmBankRowChangeEvent)

    Partial Public Class M_CmmBankDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmBankRow)

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankKyodoCode As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmBank"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property BankKyodoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankKyodoCode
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmBankRow
            Get
                Return CType(Me.Rows(index), M_CmmBankRow)
            End Get
        End Property

        Public Event M_CmmBankRowChanging As M_CmmBankRowChangeEventHandler

        Public Event M_CmmBankRowChanged As M_CmmBankRowChangeEventHandler

        Public Event M_CmmBankRowDeleting As M_CmmBankRowChangeEventHandler

        Public Event M_CmmBankRowDeleted As M_CmmBankRowChangeEventHandler

        Public Overloads Sub AddM_CmmBankRow(ByVal row As M_CmmBankRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmBankRow(ByVal pBankName As String, ByVal pBankKyodoCode As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmBankRow
            Dim rowM_CmmBankRow As M_CmmBankRow = CType(Me.NewRow(), M_CmmBankRow)
            rowM_CmmBankRow.ItemArray = New Object() {pBankName, pBankKyodoCode, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmBankRow)
            Return rowM_CmmBankRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmBankDataTable = CType(MyBase.Clone(), M_CmmBankDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmBankDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankKyodoCode = MyBase.Columns("BankKyodoCode")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankKyodoCode = New Global.System.Data.DataColumn("BankKyodoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankKyodoCode)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmBankRow() As M_CmmBankRow
            Return CType(Me.NewRow(), M_CmmBankRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmBankRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmBankRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmBankRowChanged(Me, New M_CmmBankRowChangeEvent(CType(e.Row, M_CmmBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmBankRowChanging(Me, New M_CmmBankRowChangeEvent(CType(e.Row, M_CmmBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmBankRowDeleted(Me, New M_CmmBankRowChangeEvent(CType(e.Row, M_CmmBankRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmBankRowDeleting(Me, New M_CmmBankRowChangeEvent(CType(e.Row, M_CmmBankRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmBankRow(ByVal row As M_CmmBankRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmBankRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmBank As M_CmmBankDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmBank = CType(Me.Table, M_CmmBankDataTable)
        End Sub

        Public Property NBankName() As Object
            Get
                Return Me(Me.tableM_CmmBank.BankNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmBank.BankNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankKyodoCode() As Object
            Get
                Return Me(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankKyodoCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmBank.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmBank.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmBank' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmBank' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmBank.BankNameColumn.ColumnName)
        End Function

        Public Sub SetBankNameNull()
            Me(Me.tableM_CmmBank.BankNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankKyodoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName)
        End Function

        Public Sub SetBankKyodoCodeNull()
            Me(Me.tableM_CmmBank.BankKyodoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmBank.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmBank.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmBank.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmBank.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmBankRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmBankRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmBankRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmBankRow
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

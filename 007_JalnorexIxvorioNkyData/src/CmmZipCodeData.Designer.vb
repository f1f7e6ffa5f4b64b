' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmZipCodeData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmZipCode As M_CmmZipCodeDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmZipCode() As M_CmmZipCodeDataTable
        Get
            Return Me.tableM_CmmZipCode
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmZipCodeData = CType(MyBase.Clone(), CmmZipCodeData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmZipCode = CType(MyBase.Tables("M_CmmZipCode"), M_CmmZipCodeDataTable)
        If Me.tableM_CmmZipCode IsNot Nothing Then
            Me.tableM_CmmZipCode.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmZipCodeData"
        Me.tableM_CmmZipCode = New M_CmmZipCodeDataTable()
        MyBase.Tables.Add(Me.tableM_CmmZipCode)
    End Sub

    Public Delegate Sub M_CmmZipCodeRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmZipCodeRowChangeEvent)

    Partial Public Class M_CmmZipCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmZipCodeRow)

        Private columnRenban As Global.System.Data.DataColumn

        Private columnZipCode As Global.System.Data.DataColumn

        Private columnTodofuken As Global.System.Data.DataColumn

        Private columnAddressCode As Global.System.Data.DataColumn

        Private columnAddress As Global.System.Data.DataColumn

        Private columnFuriganaAddress As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmZipCode"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property RenbanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenban
            End Get
        End Property

        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property

        Public ReadOnly Property TodofukenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofuken
            End Get
        End Property

        Public ReadOnly Property AddressCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddressCode
            End Get
        End Property

        Public ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Public ReadOnly Property FuriganaAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuriganaAddress
            End Get
        End Property

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmZipCodeRow
            Get
                Return CType(Me.Rows(index), M_CmmZipCodeRow)
            End Get
        End Property

        Public Event M_CmmZipCodeRowChanging As M_CmmZipCodeRowChangeEventHandler

        Public Event M_CmmZipCodeRowChanged As M_CmmZipCodeRowChangeEventHandler

        Public Event M_CmmZipCodeRowDeleting As M_CmmZipCodeRowChangeEventHandler

        Public Event M_CmmZipCodeRowDeleted As M_CmmZipCodeRowChangeEventHandler

        Public Overloads Sub AddM_CmmZipCodeRow(ByVal row As M_CmmZipCodeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmZipCodeRow(ByVal pRenban As Integer, ByVal pZipCode As String, ByVal pTodofuken As String, ByVal pAddressCode As String, ByVal pAddress As String, ByVal pFuriganaAddress As String, ByVal pTel As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmZipCodeRow
            Dim rowM_CmmZipCodeRow As M_CmmZipCodeRow = CType(Me.NewRow(), M_CmmZipCodeRow)
            rowM_CmmZipCodeRow.ItemArray = New Object() {pRenban, pZipCode, pTodofuken, pAddressCode, pAddress, pFuriganaAddress, pTel, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmZipCodeRow)
            Return rowM_CmmZipCodeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmZipCodeDataTable = CType(MyBase.Clone(), M_CmmZipCodeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmZipCodeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnRenban = MyBase.Columns("Renban")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnTodofuken = MyBase.Columns("Todofuken")
            Me.columnAddressCode = MyBase.Columns("AddressCode")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnFuriganaAddress = MyBase.Columns("FuriganaAddress")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnRenban = New Global.System.Data.DataColumn("Renban", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenban)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnTodofuken = New Global.System.Data.DataColumn("Todofuken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofuken)
            Me.columnAddressCode = New Global.System.Data.DataColumn("AddressCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddressCode)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnFuriganaAddress = New Global.System.Data.DataColumn("FuriganaAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuriganaAddress)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmZipCodeRow() As M_CmmZipCodeRow
            Return CType(Me.NewRow(), M_CmmZipCodeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmZipCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmZipCodeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmZipCodeRowChanged(Me, New M_CmmZipCodeRowChangeEvent(CType(e.Row, M_CmmZipCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmZipCodeRowChanging(Me, New M_CmmZipCodeRowChangeEvent(CType(e.Row, M_CmmZipCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmZipCodeRowDeleted(Me, New M_CmmZipCodeRowChangeEvent(CType(e.Row, M_CmmZipCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmZipCodeRowDeleting(Me, New M_CmmZipCodeRowChangeEvent(CType(e.Row, M_CmmZipCodeRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmZipCodeRow(ByVal row As M_CmmZipCodeRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmZipCodeRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmZipCode As M_CmmZipCodeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmZipCode = CType(Me.Table, M_CmmZipCodeDataTable)
        End Sub

        Public Property NRenban() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.RenbanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.RenbanColumn.ColumnName) = value
            End Set
        End Property

        Public Property Renban() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmZipCode.RenbanColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmZipCode.RenbanColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZipCode() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTodofuken() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property Todofuken() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAddressCode() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property AddressCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAddress() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.AddressColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.AddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property Address() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.AddressColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.AddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFuriganaAddress() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuriganaAddress() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.TelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.TelColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmZipCode' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmZipCode' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsRenbanNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.RenbanColumn.ColumnName)
        End Function

        Public Sub SetRenbanNull()
            Me(Me.tableM_CmmZipCode.RenbanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName)
        End Function

        Public Sub SetZipCodeNull()
            Me(Me.tableM_CmmZipCode.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTodofukenNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName)
        End Function

        Public Sub SetTodofukenNull()
            Me(Me.tableM_CmmZipCode.TodofukenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddressCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName)
        End Function

        Public Sub SetAddressCodeNull()
            Me(Me.tableM_CmmZipCode.AddressCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.AddressColumn.ColumnName)
        End Function

        Public Sub SetAddressNull()
            Me(Me.tableM_CmmZipCode.AddressColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFuriganaAddressNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName)
        End Function

        Public Sub SetFuriganaAddressNull()
            Me(Me.tableM_CmmZipCode.FuriganaAddressColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.TelColumn.ColumnName)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_CmmZipCode.TelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmZipCode.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmZipCode.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmZipCode.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmZipCodeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmZipCodeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmZipCodeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmZipCodeRow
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

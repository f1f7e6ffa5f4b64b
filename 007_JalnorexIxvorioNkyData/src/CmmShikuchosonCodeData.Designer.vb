' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmShikuchosonCodeData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmShikuchosonCode As M_CmmShikuchosonCodeDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmShikuchosonCode() As M_CmmShikuchosonCodeDataTable
        Get
            Return Me.tableM_CmmShikuchosonCode
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmShikuchosonCodeData = CType(MyBase.Clone(), CmmShikuchosonCodeData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmShikuchosonCode = CType(MyBase.Tables("M_CmmShikuchosonCode"), M_CmmShikuchosonCodeDataTable)
        If Me.tableM_CmmShikuchosonCode IsNot Nothing Then
            Me.tableM_CmmShikuchosonCode.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmShikuchosonCodeData"
        Me.tableM_CmmShikuchosonCode = New M_CmmShikuchosonCodeDataTable()
        MyBase.Tables.Add(Me.tableM_CmmShikuchosonCode)
    End Sub

    Public Delegate Sub M_CmmShikuchosonCodeRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmShikuchosonCodeRowChangeEvent)

    Partial Public Class M_CmmShikuchosonCodeDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmShikuchosonCodeRow)

        Private columnTodofuken As Global.System.Data.DataColumn

        Private columnShikuchosonName As Global.System.Data.DataColumn

        Private columnShikuchosonCode As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnShikuchosonKbn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmShikuchosonCode"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property TodofukenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTodofuken
            End Get
        End Property

        Public ReadOnly Property ShikuchosonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonName
            End Get
        End Property

        Public ReadOnly Property ShikuchosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonCode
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

        Public ReadOnly Property ShikuchosonKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikuchosonKbn
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmShikuchosonCodeRow
            Get
                Return CType(Me.Rows(index), M_CmmShikuchosonCodeRow)
            End Get
        End Property

        Public Event M_CmmShikuchosonCodeRowChanging As M_CmmShikuchosonCodeRowChangeEventHandler

        Public Event M_CmmShikuchosonCodeRowChanged As M_CmmShikuchosonCodeRowChangeEventHandler

        Public Event M_CmmShikuchosonCodeRowDeleting As M_CmmShikuchosonCodeRowChangeEventHandler

        Public Event M_CmmShikuchosonCodeRowDeleted As M_CmmShikuchosonCodeRowChangeEventHandler

        Public Overloads Sub AddM_CmmShikuchosonCodeRow(ByVal row As M_CmmShikuchosonCodeRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmShikuchosonCodeRow(ByVal pTodofuken As String, ByVal pShikuchosonName As String, ByVal pShikuchosonCode As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pShikuchosonKbn As String) As M_CmmShikuchosonCodeRow
            Dim rowM_CmmShikuchosonCodeRow As M_CmmShikuchosonCodeRow = CType(Me.NewRow(), M_CmmShikuchosonCodeRow)
            rowM_CmmShikuchosonCodeRow.ItemArray = New Object() {pTodofuken, pShikuchosonName, pShikuchosonCode, pRowVersion, pLastUpdateUserID, pLastUpdateTime, pShikuchosonKbn}
            Me.Rows.Add(rowM_CmmShikuchosonCodeRow)
            Return rowM_CmmShikuchosonCodeRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmShikuchosonCodeDataTable = CType(MyBase.Clone(), M_CmmShikuchosonCodeDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmShikuchosonCodeDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnTodofuken = MyBase.Columns("Todofuken")
            Me.columnShikuchosonName = MyBase.Columns("ShikuchosonName")
            Me.columnShikuchosonCode = MyBase.Columns("ShikuchosonCode")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnShikuchosonKbn = MyBase.Columns("ShikuchosonKbn")
        End Sub

        Private Sub InitClass()
            Me.columnTodofuken = New Global.System.Data.DataColumn("Todofuken", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTodofuken)
            Me.columnShikuchosonName = New Global.System.Data.DataColumn("ShikuchosonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonName)
            Me.columnShikuchosonCode = New Global.System.Data.DataColumn("ShikuchosonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonCode)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnShikuchosonKbn = New Global.System.Data.DataColumn("ShikuchosonKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikuchosonKbn)
        End Sub

        Public Function NewM_CmmShikuchosonCodeRow() As M_CmmShikuchosonCodeRow
            Return CType(Me.NewRow(), M_CmmShikuchosonCodeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmShikuchosonCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmShikuchosonCodeRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmShikuchosonCodeRowChanged(Me, New M_CmmShikuchosonCodeRowChangeEvent(CType(e.Row, M_CmmShikuchosonCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmShikuchosonCodeRowChanging(Me, New M_CmmShikuchosonCodeRowChangeEvent(CType(e.Row, M_CmmShikuchosonCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmShikuchosonCodeRowDeleted(Me, New M_CmmShikuchosonCodeRowChangeEvent(CType(e.Row, M_CmmShikuchosonCodeRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmShikuchosonCodeRowDeleting(Me, New M_CmmShikuchosonCodeRowChangeEvent(CType(e.Row, M_CmmShikuchosonCodeRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmShikuchosonCodeRow(ByVal row As M_CmmShikuchosonCodeRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmShikuchosonCodeRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmShikuchosonCode As M_CmmShikuchosonCodeDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmShikuchosonCode = CType(Me.Table, M_CmmShikuchosonCodeDataTable)
        End Sub

        Public Property NTodofuken() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property Todofuken() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonName() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonCode() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmShikuchosonCode' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmShikuchosonCode' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikuchosonKbn() As Object
            Get
                Return Me(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikuchosonKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsTodofukenNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName)
        End Function

        Public Sub SetTodofukenNull()
            Me(Me.tableM_CmmShikuchosonCode.TodofukenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonNameNull()
            Me(Me.tableM_CmmShikuchosonCode.ShikuchosonNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonCodeNull()
            Me(Me.tableM_CmmShikuchosonCode.ShikuchosonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmShikuchosonCode.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmShikuchosonCode.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmShikuchosonCode.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikuchosonKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName)
        End Function

        Public Sub SetShikuchosonKbnNull()
            Me(Me.tableM_CmmShikuchosonCode.ShikuchosonKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmShikuchosonCodeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmShikuchosonCodeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmShikuchosonCodeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmShikuchosonCodeRow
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

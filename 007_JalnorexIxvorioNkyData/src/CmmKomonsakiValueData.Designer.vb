' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiValueData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomonsakiValue As M_CmmKomonsakiValueDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomonsakiValue() As M_CmmKomonsakiValueDataTable
        Get
            Return Me.tableM_CmmKomonsakiValue
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiValueData = CType(MyBase.Clone(), CmmKomonsakiValueData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiValue = CType(MyBase.Tables("M_CmmKomonsakiValue"), M_CmmKomonsakiValueDataTable)
        If Me.tableM_CmmKomonsakiValue IsNot Nothing Then
            Me.tableM_CmmKomonsakiValue.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiValueData"
        Me.tableM_CmmKomonsakiValue = New M_CmmKomonsakiValueDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiValue)
    End Sub

    Public Delegate Sub M_CmmKomonsakiValueRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiValueRowChangeEvent)

    Partial Public Class M_CmmKomonsakiValueDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiValueRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKomonsakiID As Global.System.Data.DataColumn

        Private columnCorporateID As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomonsakiValue"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KomonsakiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiID
            End Get
        End Property

        Public ReadOnly Property CorporateIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorporateID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiValueRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiValueRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiValueRowChanging As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowChanged As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowDeleting As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowDeleted As M_CmmKomonsakiValueRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomonsakiValueRow(ByVal row As M_CmmKomonsakiValueRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmKomonsakiValueRow(ByVal pJimushoID As String, ByVal pKomonsakiID As String, ByVal pCorporateID As String, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pRowVersion As Byte()) As M_CmmKomonsakiValueRow
            Dim rowM_CmmKomonsakiValueRow As M_CmmKomonsakiValueRow = CType(Me.NewRow(), M_CmmKomonsakiValueRow)
            rowM_CmmKomonsakiValueRow.ItemArray = New Object() {pJimushoID, pKomonsakiID, pCorporateID, pLastUpdateUserID, pLastUpdateTime, pRowVersion}
            Me.Rows.Add(rowM_CmmKomonsakiValueRow)
            Return rowM_CmmKomonsakiValueRow
        End Function

        Public Function FindByJimushoIDKomonsakiID(ByVal pJimushoID As String, ByVal pKomonsakiID As String) As M_CmmKomonsakiValueRow
            For Each row As M_CmmKomonsakiValueRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKomonsakiID), CType(pKomonsakiID, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiValueDataTable = CType(MyBase.Clone(), M_CmmKomonsakiValueDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiValueDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKomonsakiID = MyBase.Columns("KomonsakiID")
            Me.columnCorporateID = MyBase.Columns("CorporateID")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKomonsakiID = New Global.System.Data.DataColumn("KomonsakiID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomonsakiID)
            Me.columnCorporateID = New Global.System.Data.DataColumn("CorporateID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorporateID)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_CmmKomonsakiValueRow() As M_CmmKomonsakiValueRow
            Return CType(Me.NewRow(), M_CmmKomonsakiValueRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomonsakiValueRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomonsakiValueRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomonsakiValueRowChanged(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomonsakiValueRowChanging(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomonsakiValueRowDeleted(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomonsakiValueRowDeleting(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomonsakiValueRow(ByVal row As M_CmmKomonsakiValueRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiValueRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomonsakiValue As M_CmmKomonsakiValueDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiValue = CType(Me.Table, M_CmmKomonsakiValueDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKomonsakiID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KomonsakiID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCorporateID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property CorporateID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiValue' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiValue' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmKomonsakiValue.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKomonsakiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName)
        End Function

        Public Sub SetKomonsakiIDNull()
            Me(Me.tableM_CmmKomonsakiValue.KomonsakiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCorporateIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName)
        End Function

        Public Sub SetCorporateIDNull()
            Me(Me.tableM_CmmKomonsakiValue.CorporateIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomonsakiValue.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomonsakiValue.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomonsakiValue.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiValueRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomonsakiValueRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomonsakiValueRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiValueRow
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

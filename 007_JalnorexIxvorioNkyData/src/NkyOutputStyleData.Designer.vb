' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyOutputStyleData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyOutputStyle As M_NkyOutputStyleDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyOutputStyle() As M_NkyOutputStyleDataTable
        Get
            Return Me.tableM_NkyOutputStyle
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyOutputStyleData = CType(MyBase.Clone(), NkyOutputStyleData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyOutputStyle = CType(MyBase.Tables("M_NkyOutputStyle"), M_NkyOutputStyleDataTable)
        If Me.tableM_NkyOutputStyle IsNot Nothing Then
            Me.tableM_NkyOutputStyle.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyOutputStyleData"
        Me.tableM_NkyOutputStyle = New M_NkyOutputStyleDataTable()
        MyBase.Tables.Add(Me.tableM_NkyOutputStyle)
    End Sub

    Public Delegate Sub M_NkyOutputStyleRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyOutputStyleRowChangeEvent)

    Partial Public Class M_NkyOutputStyleDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyOutputStyleRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnOutputStyleType As Global.System.Data.DataColumn

        Private columnOutputStyleCode As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnOutputStyleName As Global.System.Data.DataColumn

        Private columnOutputStyleKbn As Global.System.Data.DataColumn

        Private columnOutputStyleValue As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyOutputStyle"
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

        Public ReadOnly Property OutputStyleTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputStyleType
            End Get
        End Property

        Public ReadOnly Property OutputStyleCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputStyleCode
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

        Public ReadOnly Property OutputStyleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputStyleName
            End Get
        End Property

        Public ReadOnly Property OutputStyleKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputStyleKbn
            End Get
        End Property

        Public ReadOnly Property OutputStyleValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputStyleValue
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyOutputStyleRow
            Get
                Return CType(Me.Rows(index), M_NkyOutputStyleRow)
            End Get
        End Property

        Public Event M_NkyOutputStyleRowChanging As M_NkyOutputStyleRowChangeEventHandler

        Public Event M_NkyOutputStyleRowChanged As M_NkyOutputStyleRowChangeEventHandler

        Public Event M_NkyOutputStyleRowDeleting As M_NkyOutputStyleRowChangeEventHandler

        Public Event M_NkyOutputStyleRowDeleted As M_NkyOutputStyleRowChangeEventHandler

        Public Overloads Sub AddM_NkyOutputStyleRow(ByVal row As M_NkyOutputStyleRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyOutputStyleRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pOutputStyleType As String, ByVal pOutputStyleCode As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pOutputStyleName As String, ByVal pOutputStyleKbn As String, ByVal pOutputStyleValue As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyOutputStyleRow
            Dim rowM_NkyOutputStyleRow As M_NkyOutputStyleRow = CType(Me.NewRow(), M_NkyOutputStyleRow)
            rowM_NkyOutputStyleRow.ItemArray = New Object() {pJimushoID, pNaibuID, pOutputStyleType, pOutputStyleCode, pStartYmd, pEndYmd, pOutputStyleName, pOutputStyleKbn, pOutputStyleValue, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyOutputStyleRow)
            Return rowM_NkyOutputStyleRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyOutputStyleDataTable = CType(MyBase.Clone(), M_NkyOutputStyleDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyOutputStyleDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnOutputStyleType = MyBase.Columns("OutputStyleType")
            Me.columnOutputStyleCode = MyBase.Columns("OutputStyleCode")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnOutputStyleName = MyBase.Columns("OutputStyleName")
            Me.columnOutputStyleKbn = MyBase.Columns("OutputStyleKbn")
            Me.columnOutputStyleValue = MyBase.Columns("OutputStyleValue")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnOutputStyleType = New Global.System.Data.DataColumn("OutputStyleType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputStyleType)
            Me.columnOutputStyleCode = New Global.System.Data.DataColumn("OutputStyleCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputStyleCode)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnOutputStyleName = New Global.System.Data.DataColumn("OutputStyleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputStyleName)
            Me.columnOutputStyleKbn = New Global.System.Data.DataColumn("OutputStyleKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputStyleKbn)
            Me.columnOutputStyleValue = New Global.System.Data.DataColumn("OutputStyleValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputStyleValue)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyOutputStyleRow() As M_NkyOutputStyleRow
            Return CType(Me.NewRow(), M_NkyOutputStyleRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyOutputStyleRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyOutputStyleRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyOutputStyleRowChanged(Me, New M_NkyOutputStyleRowChangeEvent(CType(e.Row, M_NkyOutputStyleRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyOutputStyleRowChanging(Me, New M_NkyOutputStyleRowChangeEvent(CType(e.Row, M_NkyOutputStyleRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyOutputStyleRowDeleted(Me, New M_NkyOutputStyleRowChangeEvent(CType(e.Row, M_NkyOutputStyleRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyOutputStyleRowDeleting(Me, New M_NkyOutputStyleRowChangeEvent(CType(e.Row, M_NkyOutputStyleRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyOutputStyleRow(ByVal row As M_NkyOutputStyleRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyOutputStyleRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyOutputStyle As M_NkyOutputStyleDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyOutputStyle = CType(Me.Table, M_NkyOutputStyleDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputStyleType() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputStyleType() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputStyleCode() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputStyleCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputStyleName() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputStyleName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputStyleKbn() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputStyleKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputStyleValue() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputStyleValue() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyOutputStyle' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyOutputStyle' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyOutputStyle.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyOutputStyle.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputStyleTypeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName)
        End Function

        Public Sub SetOutputStyleTypeNull()
            Me(Me.tableM_NkyOutputStyle.OutputStyleTypeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputStyleCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName)
        End Function

        Public Sub SetOutputStyleCodeNull()
            Me(Me.tableM_NkyOutputStyle.OutputStyleCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyOutputStyle.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyOutputStyle.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputStyleNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName)
        End Function

        Public Sub SetOutputStyleNameNull()
            Me(Me.tableM_NkyOutputStyle.OutputStyleNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputStyleKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName)
        End Function

        Public Sub SetOutputStyleKbnNull()
            Me(Me.tableM_NkyOutputStyle.OutputStyleKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputStyleValueNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName)
        End Function

        Public Sub SetOutputStyleValueNull()
            Me(Me.tableM_NkyOutputStyle.OutputStyleValueColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyOutputStyle.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyOutputStyle.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyOutputStyle.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyOutputStyleRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyOutputStyleRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyOutputStyleRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyOutputStyleRow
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

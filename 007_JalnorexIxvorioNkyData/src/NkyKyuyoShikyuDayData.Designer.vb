' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoShikyuDayData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoShikyuDay As M_NkyKyuyoShikyuDayDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoShikyuDay() As M_NkyKyuyoShikyuDayDataTable
        Get
            Return Me.tableM_NkyKyuyoShikyuDay
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoShikyuDayData = CType(MyBase.Clone(), NkyKyuyoShikyuDayData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoShikyuDay = CType(MyBase.Tables("M_NkyKyuyoShikyuDay"), M_NkyKyuyoShikyuDayDataTable)
        If Me.tableM_NkyKyuyoShikyuDay IsNot Nothing Then
            Me.tableM_NkyKyuyoShikyuDay.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoShikyuDayData"
        Me.tableM_NkyKyuyoShikyuDay = New M_NkyKyuyoShikyuDayDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoShikyuDay)
    End Sub

    Public Delegate Sub M_NkyKyuyoShikyuDayRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoShikyuDayRowChangeEvent)

    Partial Public Class M_NkyKyuyoShikyuDayDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoShikyuDayRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKyuyoMonth As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShikyuDay As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoShikyuDay"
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

        Public ReadOnly Property KyuyoMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMonth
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

        Public ReadOnly Property ShikyuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuDay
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoShikyuDayRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoShikyuDayRow)
            End Get
        End Property

        Public Event M_NkyKyuyoShikyuDayRowChanging As M_NkyKyuyoShikyuDayRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuDayRowChanged As M_NkyKyuyoShikyuDayRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuDayRowDeleting As M_NkyKyuyoShikyuDayRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuDayRowDeleted As M_NkyKyuyoShikyuDayRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoShikyuDayRow(ByVal row As M_NkyKyuyoShikyuDayRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoShikyuDayRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKyuyoMonth As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShikyuDay As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoShikyuDayRow
            Dim rowM_NkyKyuyoShikyuDayRow As M_NkyKyuyoShikyuDayRow = CType(Me.NewRow(), M_NkyKyuyoShikyuDayRow)
            rowM_NkyKyuyoShikyuDayRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKyuyoMonth, pStartYmd, pEndYmd, pShikyuDay, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoShikyuDayRow)
            Return rowM_NkyKyuyoShikyuDayRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoShikyuDayDataTable = CType(MyBase.Clone(), M_NkyKyuyoShikyuDayDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoShikyuDayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKyuyoMonth = MyBase.Columns("KyuyoMonth")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikyuDay = MyBase.Columns("ShikyuDay")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKyuyoMonth = New Global.System.Data.DataColumn("KyuyoMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMonth)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikyuDay = New Global.System.Data.DataColumn("ShikyuDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuDay)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKyuyoShikyuDayRow() As M_NkyKyuyoShikyuDayRow
            Return CType(Me.NewRow(), M_NkyKyuyoShikyuDayRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoShikyuDayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoShikyuDayRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoShikyuDayRowChanged(Me, New M_NkyKyuyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoShikyuDayRowChanging(Me, New M_NkyKyuyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoShikyuDayRowDeleted(Me, New M_NkyKyuyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoShikyuDayRowDeleting(Me, New M_NkyKyuyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuDayRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoShikyuDayRow(ByVal row As M_NkyKyuyoShikyuDayRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyuDayRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoShikyuDay As M_NkyKyuyoShikyuDayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoShikyuDay = CType(Me.Table, M_NkyKyuyoShikyuDayDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoMonth() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoMonth() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuDay() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuDay() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyuDay' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyuDay' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoMonthNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName)
        End Function

        Public Sub SetKyuyoMonthNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.KyuyoMonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuDayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName)
        End Function

        Public Sub SetShikyuDayNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.ShikyuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoShikyuDay.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyuDayRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoShikyuDayRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoShikyuDayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoShikyuDayRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoShikyuDayData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoShikyuDay As M_NkyShoyoShikyuDayDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoShikyuDay() As M_NkyShoyoShikyuDayDataTable
        Get
            Return Me.tableM_NkyShoyoShikyuDay
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoShikyuDayData = CType(MyBase.Clone(), NkyShoyoShikyuDayData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoShikyuDay = CType(MyBase.Tables("M_NkyShoyoShikyuDay"), M_NkyShoyoShikyuDayDataTable)
        If Me.tableM_NkyShoyoShikyuDay IsNot Nothing Then
            Me.tableM_NkyShoyoShikyuDay.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoShikyuDayData"
        Me.tableM_NkyShoyoShikyuDay = New M_NkyShoyoShikyuDayDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoShikyuDay)
    End Sub

    Public Delegate Sub M_NkyShoyoShikyuDayRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoShikyuDayRowChangeEvent)

    Partial Public Class M_NkyShoyoShikyuDayDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoShikyuDayRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShoyoKai As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShikyuDay As Global.System.Data.DataColumn

        Private columnShoyoName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoShikyuDay"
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

        Public ReadOnly Property ShoyoKaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoKai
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

        Public ReadOnly Property ShoyoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoShikyuDayRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoShikyuDayRow)
            End Get
        End Property

        Public Event M_NkyShoyoShikyuDayRowChanging As M_NkyShoyoShikyuDayRowChangeEventHandler

        Public Event M_NkyShoyoShikyuDayRowChanged As M_NkyShoyoShikyuDayRowChangeEventHandler

        Public Event M_NkyShoyoShikyuDayRowDeleting As M_NkyShoyoShikyuDayRowChangeEventHandler

        Public Event M_NkyShoyoShikyuDayRowDeleted As M_NkyShoyoShikyuDayRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoShikyuDayRow(ByVal row As M_NkyShoyoShikyuDayRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoShikyuDayRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShoyoKai As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShikyuDay As Integer, ByVal pShoyoName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShoyoShikyuDayRow
            Dim rowM_NkyShoyoShikyuDayRow As M_NkyShoyoShikyuDayRow = CType(Me.NewRow(), M_NkyShoyoShikyuDayRow)
            rowM_NkyShoyoShikyuDayRow.ItemArray = New Object() {pJimushoID, pNaibuID, pShoyoKai, pStartYmd, pEndYmd, pShikyuDay, pShoyoName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShoyoShikyuDayRow)
            Return rowM_NkyShoyoShikyuDayRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoShikyuDayDataTable = CType(MyBase.Clone(), M_NkyShoyoShikyuDayDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoShikyuDayDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShoyoKai = MyBase.Columns("ShoyoKai")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikyuDay = MyBase.Columns("ShikyuDay")
            Me.columnShoyoName = MyBase.Columns("ShoyoName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShoyoKai = New Global.System.Data.DataColumn("ShoyoKai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoKai)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikyuDay = New Global.System.Data.DataColumn("ShikyuDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuDay)
            Me.columnShoyoName = New Global.System.Data.DataColumn("ShoyoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShoyoShikyuDayRow() As M_NkyShoyoShikyuDayRow
            Return CType(Me.NewRow(), M_NkyShoyoShikyuDayRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoShikyuDayRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoShikyuDayRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoShikyuDayRowChanged(Me, New M_NkyShoyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoShikyuDayRowChanging(Me, New M_NkyShoyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoShikyuDayRowDeleted(Me, New M_NkyShoyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuDayRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoShikyuDayRowDeleting(Me, New M_NkyShoyoShikyuDayRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuDayRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoShikyuDayRow(ByVal row As M_NkyShoyoShikyuDayRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoShikyuDayRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoShikyuDay As M_NkyShoyoShikyuDayDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoShikyuDay = CType(Me.Table, M_NkyShoyoShikyuDayDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoKai() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoKai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuDay() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuDay() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoShikyuDay' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoShikyuDay' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoShikyuDay.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShoyoShikyuDay.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoKaiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName)
        End Function

        Public Sub SetShoyoKaiNull()
            Me(Me.tableM_NkyShoyoShikyuDay.ShoyoKaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoShikyuDay.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoShikyuDay.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuDayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName)
        End Function

        Public Sub SetShikyuDayNull()
            Me(Me.tableM_NkyShoyoShikyuDay.ShikyuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName)
        End Function

        Public Sub SetShoyoNameNull()
            Me(Me.tableM_NkyShoyoShikyuDay.ShoyoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoShikyuDay.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoShikyuDay.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoShikyuDayRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoShikyuDayRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoShikyuDayRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoShikyuDayRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyCalenderData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyCalender As M_NkyCalenderDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyCalender() As M_NkyCalenderDataTable
        Get
            Return Me.tableM_NkyCalender
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyCalenderData = CType(MyBase.Clone(), NkyCalenderData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyCalender = CType(MyBase.Tables("M_NkyCalender"), M_NkyCalenderDataTable)
        If Me.tableM_NkyCalender IsNot Nothing Then
            Me.tableM_NkyCalender.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyCalenderData"
        Me.tableM_NkyCalender = New M_NkyCalenderDataTable()
        MyBase.Tables.Add(Me.tableM_NkyCalender)
    End Sub

    Public Delegate Sub M_NkyCalenderRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyCalenderRowChangeEvent)

    Partial Public Class M_NkyCalenderDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyCalenderRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKisanNissu As Global.System.Data.DataColumn

        Private columnKisanNissuKbn As Global.System.Data.DataColumn

        Private columnShoteiRoudouNissu As Global.System.Data.DataColumn

        Private columnShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnShoteiRoudouJikanKbn As Global.System.Data.DataColumn

        Private columnShoteiKyujitsuNissu As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnMonth As Global.System.Data.DataColumn

        Private columnKisanDay As Global.System.Data.DataColumn

        Private columnShoteiRoudouDay As Global.System.Data.DataColumn

        Private columnShoteiRoudouTime As Global.System.Data.DataColumn

        Private columnShoteiKyujitsuDay As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyCalender"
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

        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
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

        Public ReadOnly Property KisanNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisanNissu
            End Get
        End Property

        Public ReadOnly Property KisanNissuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisanNissuKbn
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouNissu
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouJikan
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouJikanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouJikanKbn
            End Get
        End Property

        Public ReadOnly Property ShoteiKyujitsuNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiKyujitsuNissu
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

        Public ReadOnly Property MonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonth
            End Get
        End Property

        Public ReadOnly Property KisanDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisanDay
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouDay
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouTime
            End Get
        End Property

        Public ReadOnly Property ShoteiKyujitsuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiKyujitsuDay
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyCalenderRow
            Get
                Return CType(Me.Rows(index), M_NkyCalenderRow)
            End Get
        End Property

        Public Event M_NkyCalenderRowChanging As M_NkyCalenderRowChangeEventHandler

        Public Event M_NkyCalenderRowChanged As M_NkyCalenderRowChangeEventHandler

        Public Event M_NkyCalenderRowDeleting As M_NkyCalenderRowChangeEventHandler

        Public Event M_NkyCalenderRowDeleted As M_NkyCalenderRowChangeEventHandler

        Public Overloads Sub AddM_NkyCalenderRow(ByVal row As M_NkyCalenderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyCalenderRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pTsuki As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKisanNissu As Integer, ByVal pKisanNissuKbn As Integer, ByVal pShoteiRoudouNissu As Integer, ByVal pShoteiRoudouJikan As Decimal, ByVal pShoteiRoudouJikanKbn As Integer, ByVal pShoteiKyujitsuNissu As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pMonth As String, ByVal pKisanDay As Integer, ByVal pShoteiRoudouDay As Integer, ByVal pShoteiRoudouTime As String, ByVal pShoteiKyujitsuDay As Integer) As M_NkyCalenderRow
            Dim rowM_NkyCalenderRow As M_NkyCalenderRow = CType(Me.NewRow(), M_NkyCalenderRow)
            rowM_NkyCalenderRow.ItemArray = New Object() {pJimushoID, pNaibuID, pTsuki, pStartYmd, pEndYmd, pKisanNissu, pKisanNissuKbn, pShoteiRoudouNissu, pShoteiRoudouJikan, pShoteiRoudouJikanKbn, pShoteiKyujitsuNissu, pRowVersion, pLastUpdateUserID, pLastUpdateTime, pMonth, pKisanDay, pShoteiRoudouDay, pShoteiRoudouTime, pShoteiKyujitsuDay}
            Me.Rows.Add(rowM_NkyCalenderRow)
            Return rowM_NkyCalenderRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyCalenderDataTable = CType(MyBase.Clone(), M_NkyCalenderDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyCalenderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKisanNissu = MyBase.Columns("KisanNissu")
            Me.columnKisanNissuKbn = MyBase.Columns("KisanNissuKbn")
            Me.columnShoteiRoudouNissu = MyBase.Columns("ShoteiRoudouNissu")
            Me.columnShoteiRoudouJikan = MyBase.Columns("ShoteiRoudouJikan")
            Me.columnShoteiRoudouJikanKbn = MyBase.Columns("ShoteiRoudouJikanKbn")
            Me.columnShoteiKyujitsuNissu = MyBase.Columns("ShoteiKyujitsuNissu")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnMonth = MyBase.Columns("Month")
            Me.columnKisanDay = MyBase.Columns("KisanDay")
            Me.columnShoteiRoudouDay = MyBase.Columns("ShoteiRoudouDay")
            Me.columnShoteiRoudouTime = MyBase.Columns("ShoteiRoudouTime")
            Me.columnShoteiKyujitsuDay = MyBase.Columns("ShoteiKyujitsuDay")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKisanNissu = New Global.System.Data.DataColumn("KisanNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisanNissu)
            Me.columnKisanNissuKbn = New Global.System.Data.DataColumn("KisanNissuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisanNissuKbn)
            Me.columnShoteiRoudouNissu = New Global.System.Data.DataColumn("ShoteiRoudouNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouNissu)
            Me.columnShoteiRoudouJikan = New Global.System.Data.DataColumn("ShoteiRoudouJikan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouJikan)
            Me.columnShoteiRoudouJikanKbn = New Global.System.Data.DataColumn("ShoteiRoudouJikanKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouJikanKbn)
            Me.columnShoteiKyujitsuNissu = New Global.System.Data.DataColumn("ShoteiKyujitsuNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiKyujitsuNissu)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnMonth = New Global.System.Data.DataColumn("Month", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonth)
            Me.columnKisanDay = New Global.System.Data.DataColumn("KisanDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisanDay)
            Me.columnShoteiRoudouDay = New Global.System.Data.DataColumn("ShoteiRoudouDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouDay)
            Me.columnShoteiRoudouTime = New Global.System.Data.DataColumn("ShoteiRoudouTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouTime)
            Me.columnShoteiKyujitsuDay = New Global.System.Data.DataColumn("ShoteiKyujitsuDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiKyujitsuDay)
        End Sub

        Public Function NewM_NkyCalenderRow() As M_NkyCalenderRow
            Return CType(Me.NewRow(), M_NkyCalenderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyCalenderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyCalenderRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyCalenderRowChanged(Me, New M_NkyCalenderRowChangeEvent(CType(e.Row, M_NkyCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyCalenderRowChanging(Me, New M_NkyCalenderRowChangeEvent(CType(e.Row, M_NkyCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyCalenderRowDeleted(Me, New M_NkyCalenderRowChangeEvent(CType(e.Row, M_NkyCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyCalenderRowDeleting(Me, New M_NkyCalenderRowChangeEvent(CType(e.Row, M_NkyCalenderRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyCalenderRow(ByVal row As M_NkyCalenderRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyCalenderRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyCalender As M_NkyCalenderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyCalender = CType(Me.Table, M_NkyCalenderDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableM_NkyCalender.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyCalender.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyCalender.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisanNissu() As Object
            Get
                Return Me(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisanNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisanNissuKbn() As Object
            Get
                Return Me(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisanNissuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouJikan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouJikanKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiKyujitsuNissu() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiKyujitsuNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyCalender.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyCalender.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyCalender' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyCalender.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyCalender' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NMonth() As Object
            Get
                Return Me(Me.tableM_NkyCalender.MonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.MonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property Month() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.MonthColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.MonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisanDay() As Object
            Get
                Return Me(Me.tableM_NkyCalender.KisanDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.KisanDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisanDay() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.KisanDayColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.KisanDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouDay() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouDay() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouTime() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouTime() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiKyujitsuDay() As Object
            Get
                Return Me(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiKyujitsuDay() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyCalender.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyCalender.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableM_NkyCalender.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyCalender.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyCalender.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisanNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName)
        End Function

        Public Sub SetKisanNissuNull()
            Me(Me.tableM_NkyCalender.KisanNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisanNissuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName)
        End Function

        Public Sub SetKisanNissuKbnNull()
            Me(Me.tableM_NkyCalender.KisanNissuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouNissuNull()
            Me(Me.tableM_NkyCalender.ShoteiRoudouNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouJikanNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouJikanNull()
            Me(Me.tableM_NkyCalender.ShoteiRoudouJikanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouJikanKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouJikanKbnNull()
            Me(Me.tableM_NkyCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiKyujitsuNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName)
        End Function

        Public Sub SetShoteiKyujitsuNissuNull()
            Me(Me.tableM_NkyCalender.ShoteiKyujitsuNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyCalender.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyCalender.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyCalender.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsMonthNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.MonthColumn.ColumnName)
        End Function

        Public Sub SetMonthNull()
            Me(Me.tableM_NkyCalender.MonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisanDayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.KisanDayColumn.ColumnName)
        End Function

        Public Sub SetKisanDayNull()
            Me(Me.tableM_NkyCalender.KisanDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouDayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouDayNull()
            Me(Me.tableM_NkyCalender.ShoteiRoudouDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouTimeNull()
            Me(Me.tableM_NkyCalender.ShoteiRoudouTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiKyujitsuDayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName)
        End Function

        Public Sub SetShoteiKyujitsuDayNull()
            Me(Me.tableM_NkyCalender.ShoteiKyujitsuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyCalenderRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyCalenderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyCalenderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyCalenderRow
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

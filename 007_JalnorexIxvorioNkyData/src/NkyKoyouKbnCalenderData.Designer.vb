' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKoyouKbnCalenderData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKoyouKbnCalender As M_NkyKoyouKbnCalenderDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKoyouKbnCalender() As M_NkyKoyouKbnCalenderDataTable
        Get
            Return Me.tableM_NkyKoyouKbnCalender
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKoyouKbnCalenderData = CType(MyBase.Clone(), NkyKoyouKbnCalenderData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKoyouKbnCalender = CType(MyBase.Tables("M_NkyKoyouKbnCalender"), M_NkyKoyouKbnCalenderDataTable)
        If Me.tableM_NkyKoyouKbnCalender IsNot Nothing Then
            Me.tableM_NkyKoyouKbnCalender.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKoyouKbnCalenderData"
        Me.tableM_NkyKoyouKbnCalender = New M_NkyKoyouKbnCalenderDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKoyouKbnCalender)
    End Sub

    Public Delegate Sub M_NkyKoyouKbnCalenderRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKoyouKbnCalenderRowChangeEvent)

    Partial Public Class M_NkyKoyouKbnCalenderDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKoyouKbnCalenderRow)

        Private columnShoteiRoudouNissu As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKisanNissu As Global.System.Data.DataColumn

        Private columnKisanNissuKbn As Global.System.Data.DataColumn

        Private columnShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnShoteiRoudouJikanKbn As Global.System.Data.DataColumn

        Private columnShoteiKyujitsuNissu As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKoyouKbnCalender"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShoteiRoudouNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouNissu
            End Get
        End Property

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

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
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

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKoyouKbnCalenderRow
            Get
                Return CType(Me.Rows(index), M_NkyKoyouKbnCalenderRow)
            End Get
        End Property

        Public Event M_NkyKoyouKbnCalenderRowChanging As M_NkyKoyouKbnCalenderRowChangeEventHandler

        Public Event M_NkyKoyouKbnCalenderRowChanged As M_NkyKoyouKbnCalenderRowChangeEventHandler

        Public Event M_NkyKoyouKbnCalenderRowDeleting As M_NkyKoyouKbnCalenderRowChangeEventHandler

        Public Event M_NkyKoyouKbnCalenderRowDeleted As M_NkyKoyouKbnCalenderRowChangeEventHandler

        Public Overloads Sub AddM_NkyKoyouKbnCalenderRow(ByVal row As M_NkyKoyouKbnCalenderRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKoyouKbnCalenderRow(ByVal pShoteiRoudouNissu As Integer, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoyouKbnID As Integer, ByVal pTsuki As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKisanNissu As Integer, ByVal pKisanNissuKbn As Integer, ByVal pShoteiRoudouJikan As Decimal, ByVal pShoteiRoudouJikanKbn As Integer, ByVal pShoteiKyujitsuNissu As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKoyouKbnCalenderRow
            Dim rowM_NkyKoyouKbnCalenderRow As M_NkyKoyouKbnCalenderRow = CType(Me.NewRow(), M_NkyKoyouKbnCalenderRow)
            rowM_NkyKoyouKbnCalenderRow.ItemArray = New Object() {pShoteiRoudouNissu, pJimushoID, pNaibuID, pKoyouKbnID, pTsuki, pStartYmd, pEndYmd, pKisanNissu, pKisanNissuKbn, pShoteiRoudouJikan, pShoteiRoudouJikanKbn, pShoteiKyujitsuNissu, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKoyouKbnCalenderRow)
            Return rowM_NkyKoyouKbnCalenderRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKoyouKbnCalenderDataTable = CType(MyBase.Clone(), M_NkyKoyouKbnCalenderDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKoyouKbnCalenderDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShoteiRoudouNissu = MyBase.Columns("ShoteiRoudouNissu")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKisanNissu = MyBase.Columns("KisanNissu")
            Me.columnKisanNissuKbn = MyBase.Columns("KisanNissuKbn")
            Me.columnShoteiRoudouJikan = MyBase.Columns("ShoteiRoudouJikan")
            Me.columnShoteiRoudouJikanKbn = MyBase.Columns("ShoteiRoudouJikanKbn")
            Me.columnShoteiKyujitsuNissu = MyBase.Columns("ShoteiKyujitsuNissu")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnShoteiRoudouNissu = New Global.System.Data.DataColumn("ShoteiRoudouNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouNissu)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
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
        End Sub

        Public Function NewM_NkyKoyouKbnCalenderRow() As M_NkyKoyouKbnCalenderRow
            Return CType(Me.NewRow(), M_NkyKoyouKbnCalenderRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKoyouKbnCalenderRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKoyouKbnCalenderRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKoyouKbnCalenderRowChanged(Me, New M_NkyKoyouKbnCalenderRowChangeEvent(CType(e.Row, M_NkyKoyouKbnCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKoyouKbnCalenderRowChanging(Me, New M_NkyKoyouKbnCalenderRowChangeEvent(CType(e.Row, M_NkyKoyouKbnCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKoyouKbnCalenderRowDeleted(Me, New M_NkyKoyouKbnCalenderRowChangeEvent(CType(e.Row, M_NkyKoyouKbnCalenderRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKoyouKbnCalenderRowDeleting(Me, New M_NkyKoyouKbnCalenderRowChangeEvent(CType(e.Row, M_NkyKoyouKbnCalenderRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKoyouKbnCalenderRow(ByVal row As M_NkyKoyouKbnCalenderRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKoyouKbnCalenderRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKoyouKbnCalender As M_NkyKoyouKbnCalenderDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKoyouKbnCalender = CType(Me.Table, M_NkyKoyouKbnCalenderDataTable)
        End Sub

        Public Property NShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisanNissu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisanNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisanNissuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisanNissuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouJikan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiRoudouJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiRoudouJikanKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoteiKyujitsuNissu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoteiKyujitsuNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKoyouKbnCalender' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKoyouKbnCalender' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShoteiRoudouNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouNissuNull()
            Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKoyouKbnCalender.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKoyouKbnCalender.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyKoyouKbnCalender.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableM_NkyKoyouKbnCalender.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKoyouKbnCalender.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKoyouKbnCalender.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisanNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName)
        End Function

        Public Sub SetKisanNissuNull()
            Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisanNissuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName)
        End Function

        Public Sub SetKisanNissuKbnNull()
            Me(Me.tableM_NkyKoyouKbnCalender.KisanNissuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouJikanNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouJikanNull()
            Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouJikanKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouJikanKbnNull()
            Me(Me.tableM_NkyKoyouKbnCalender.ShoteiRoudouJikanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoteiKyujitsuNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName)
        End Function

        Public Sub SetShoteiKyujitsuNissuNull()
            Me(Me.tableM_NkyKoyouKbnCalender.ShoteiKyujitsuNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKoyouKbnCalender.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKoyouKbnCalender.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKoyouKbnCalenderRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKoyouKbnCalenderRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKoyouKbnCalenderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKoyouKbnCalenderRow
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

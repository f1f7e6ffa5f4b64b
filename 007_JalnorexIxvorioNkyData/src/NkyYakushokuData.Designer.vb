' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyYakushokuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyYakushoku As M_NkyYakushokuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyYakushoku() As M_NkyYakushokuDataTable
        Get
            Return Me.tableM_NkyYakushoku
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyYakushokuData = CType(MyBase.Clone(), NkyYakushokuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyYakushoku = CType(MyBase.Tables("M_NkyYakushoku"), M_NkyYakushokuDataTable)
        If Me.tableM_NkyYakushoku IsNot Nothing Then
            Me.tableM_NkyYakushoku.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyYakushokuData"
        Me.tableM_NkyYakushoku = New M_NkyYakushokuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyYakushoku)
    End Sub

    Public Delegate Sub M_NkyYakushokuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyYakushokuRowChangeEvent)

    Partial Public Class M_NkyYakushokuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyYakushokuRow)

        Private columnYakushokuName As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnYakushokuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnYakushokuKbn As Global.System.Data.DataColumn

        Private columnYakushokuCode As Global.System.Data.DataColumn

        Private columnZangyouKeisanFlg As Global.System.Data.DataColumn

        Private columnFushurouKeisanFlg As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyYakushoku"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property YakushokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuName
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

        Public ReadOnly Property YakushokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuID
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

        Public ReadOnly Property YakushokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuKbn
            End Get
        End Property

        Public ReadOnly Property YakushokuCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuCode
            End Get
        End Property

        Public ReadOnly Property ZangyouKeisanFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZangyouKeisanFlg
            End Get
        End Property

        Public ReadOnly Property FushurouKeisanFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFushurouKeisanFlg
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyYakushokuRow
            Get
                Return CType(Me.Rows(index), M_NkyYakushokuRow)
            End Get
        End Property

        Public Event M_NkyYakushokuRowChanging As M_NkyYakushokuRowChangeEventHandler

        Public Event M_NkyYakushokuRowChanged As M_NkyYakushokuRowChangeEventHandler

        Public Event M_NkyYakushokuRowDeleting As M_NkyYakushokuRowChangeEventHandler

        Public Event M_NkyYakushokuRowDeleted As M_NkyYakushokuRowChangeEventHandler

        Public Overloads Sub AddM_NkyYakushokuRow(ByVal row As M_NkyYakushokuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyYakushokuRow(ByVal pYakushokuName As String, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pYakushokuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pYakushokuKbn As String, ByVal pYakushokuCode As String, ByVal pZangyouKeisanFlg As Boolean, ByVal pFushurouKeisanFlg As Boolean, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyYakushokuRow
            Dim rowM_NkyYakushokuRow As M_NkyYakushokuRow = CType(Me.NewRow(), M_NkyYakushokuRow)
            rowM_NkyYakushokuRow.ItemArray = New Object() {pYakushokuName, pJimushoID, pNaibuID, pYakushokuID, pStartYmd, pEndYmd, pYakushokuKbn, pYakushokuCode, pZangyouKeisanFlg, pFushurouKeisanFlg, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyYakushokuRow)
            Return rowM_NkyYakushokuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyYakushokuDataTable = CType(MyBase.Clone(), M_NkyYakushokuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyYakushokuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnYakushokuName = MyBase.Columns("YakushokuName")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnYakushokuID = MyBase.Columns("YakushokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnYakushokuKbn = MyBase.Columns("YakushokuKbn")
            Me.columnYakushokuCode = MyBase.Columns("YakushokuCode")
            Me.columnZangyouKeisanFlg = MyBase.Columns("ZangyouKeisanFlg")
            Me.columnFushurouKeisanFlg = MyBase.Columns("FushurouKeisanFlg")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnYakushokuName = New Global.System.Data.DataColumn("YakushokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuName)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnYakushokuID = New Global.System.Data.DataColumn("YakushokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnYakushokuKbn = New Global.System.Data.DataColumn("YakushokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuKbn)
            Me.columnYakushokuCode = New Global.System.Data.DataColumn("YakushokuCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuCode)
            Me.columnZangyouKeisanFlg = New Global.System.Data.DataColumn("ZangyouKeisanFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZangyouKeisanFlg)
            Me.columnFushurouKeisanFlg = New Global.System.Data.DataColumn("FushurouKeisanFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFushurouKeisanFlg)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyYakushokuRow() As M_NkyYakushokuRow
            Return CType(Me.NewRow(), M_NkyYakushokuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyYakushokuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyYakushokuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyYakushokuRowChanged(Me, New M_NkyYakushokuRowChangeEvent(CType(e.Row, M_NkyYakushokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyYakushokuRowChanging(Me, New M_NkyYakushokuRowChangeEvent(CType(e.Row, M_NkyYakushokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyYakushokuRowDeleted(Me, New M_NkyYakushokuRowChangeEvent(CType(e.Row, M_NkyYakushokuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyYakushokuRowDeleting(Me, New M_NkyYakushokuRowChangeEvent(CType(e.Row, M_NkyYakushokuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyYakushokuRow(ByVal row As M_NkyYakushokuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyYakushokuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyYakushoku As M_NkyYakushokuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyYakushoku = CType(Me.Table, M_NkyYakushokuDataTable)
        End Sub

        Public Property NYakushokuName() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYakushokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYakushokuCode() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZangyouKeisanFlg() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZangyouKeisanFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFushurouKeisanFlg() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property FushurouKeisanFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyYakushoku' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyYakushoku' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsYakushokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName)
        End Function

        Public Sub SetYakushokuNameNull()
            Me(Me.tableM_NkyYakushoku.YakushokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyYakushoku.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyYakushoku.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYakushokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName)
        End Function

        Public Sub SetYakushokuIDNull()
            Me(Me.tableM_NkyYakushoku.YakushokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyYakushoku.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyYakushoku.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYakushokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName)
        End Function

        Public Sub SetYakushokuKbnNull()
            Me(Me.tableM_NkyYakushoku.YakushokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYakushokuCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName)
        End Function

        Public Sub SetYakushokuCodeNull()
            Me(Me.tableM_NkyYakushoku.YakushokuCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZangyouKeisanFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName)
        End Function

        Public Sub SetZangyouKeisanFlgNull()
            Me(Me.tableM_NkyYakushoku.ZangyouKeisanFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFushurouKeisanFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName)
        End Function

        Public Sub SetFushurouKeisanFlgNull()
            Me(Me.tableM_NkyYakushoku.FushurouKeisanFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyYakushoku.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyYakushoku.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyYakushoku.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyYakushokuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyYakushokuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyYakushokuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyYakushokuRow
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

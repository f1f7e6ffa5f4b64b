' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoShikyubiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoShikyubi As M_NkyShoyoShikyubiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoShikyubi() As M_NkyShoyoShikyubiDataTable
        Get
            Return Me.tableM_NkyShoyoShikyubi
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoShikyubiData = CType(MyBase.Clone(), NkyShoyoShikyubiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoShikyubi = CType(MyBase.Tables("M_NkyShoyoShikyubi"), M_NkyShoyoShikyubiDataTable)
        If Me.tableM_NkyShoyoShikyubi IsNot Nothing Then
            Me.tableM_NkyShoyoShikyubi.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoShikyubiData"
        Me.tableM_NkyShoyoShikyubi = New M_NkyShoyoShikyubiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoShikyubi)
    End Sub

    Public Delegate Sub M_NkyShoyoShikyubiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoShikyubiRowChangeEvent)

    Partial Public Class M_NkyShoyoShikyubiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoShikyubiRow)

        Private columnShikyubi As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShikyuKbnID As Global.System.Data.DataColumn

        Private columnShoyoName As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnInputFlg As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoShikyubi"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShikyubiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubi
            End Get
        End Property

        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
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

        Public ReadOnly Property ShikyuKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnID
            End Get
        End Property

        Public ReadOnly Property ShoyoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoName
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

        Public ReadOnly Property InputFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInputFlg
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoShikyubiRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoShikyubiRow)
            End Get
        End Property

        Public Event M_NkyShoyoShikyubiRowChanging As M_NkyShoyoShikyubiRowChangeEventHandler

        Public Event M_NkyShoyoShikyubiRowChanged As M_NkyShoyoShikyubiRowChangeEventHandler

        Public Event M_NkyShoyoShikyubiRowDeleting As M_NkyShoyoShikyubiRowChangeEventHandler

        Public Event M_NkyShoyoShikyubiRowDeleted As M_NkyShoyoShikyubiRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoShikyubiRow(ByVal row As M_NkyShoyoShikyubiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoShikyubiRow(ByVal pShikyubi As Date, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShikyuKbnID As Integer, ByVal pShoyoName As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pInputFlg As Boolean, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pRowVersion As Byte()) As M_NkyShoyoShikyubiRow
            Dim rowM_NkyShoyoShikyubiRow As M_NkyShoyoShikyubiRow = CType(Me.NewRow(), M_NkyShoyoShikyubiRow)
            rowM_NkyShoyoShikyubiRow.ItemArray = New Object() {pShikyubi, pTsuki, pKai, pJimushoID, pNaibuID, pShikyuKbnID, pShoyoName, pStartYmd, pEndYmd, pInputFlg, pLastUpdateUserID, pLastUpdateTime, pRowVersion}
            Me.Rows.Add(rowM_NkyShoyoShikyubiRow)
            Return rowM_NkyShoyoShikyubiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoShikyubiDataTable = CType(MyBase.Clone(), M_NkyShoyoShikyubiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoShikyubiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShikyubi = MyBase.Columns("Shikyubi")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShikyuKbnID = MyBase.Columns("ShikyuKbnID")
            Me.columnShoyoName = MyBase.Columns("ShoyoName")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnInputFlg = MyBase.Columns("InputFlg")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnShikyubi = New Global.System.Data.DataColumn("Shikyubi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubi)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShikyuKbnID = New Global.System.Data.DataColumn("ShikyuKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnID)
            Me.columnShoyoName = New Global.System.Data.DataColumn("ShoyoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoName)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnInputFlg = New Global.System.Data.DataColumn("InputFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInputFlg)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyShoyoShikyubiRow() As M_NkyShoyoShikyubiRow
            Return CType(Me.NewRow(), M_NkyShoyoShikyubiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoShikyubiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoShikyubiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoShikyubiRowChanged(Me, New M_NkyShoyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShoyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoShikyubiRowChanging(Me, New M_NkyShoyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShoyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoShikyubiRowDeleted(Me, New M_NkyShoyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShoyoShikyubiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoShikyubiRowDeleting(Me, New M_NkyShoyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShoyoShikyubiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoShikyubiRow(ByVal row As M_NkyShoyoShikyubiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoShikyubiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoShikyubi As M_NkyShoyoShikyubiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoShikyubi = CType(Me.Table, M_NkyShoyoShikyubiDataTable)
        End Sub

        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Shikyubi() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoShikyubi' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NInputFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property InputFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoShikyubi' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoShikyubi' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShikyubiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName)
        End Function

        Public Sub SetShikyubiNull()
            Me(Me.tableM_NkyShoyoShikyubi.ShikyubiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableM_NkyShoyoShikyubi.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableM_NkyShoyoShikyubi.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoShikyubi.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShoyoShikyubi.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName)
        End Function

        Public Sub SetShikyuKbnIDNull()
            Me(Me.tableM_NkyShoyoShikyubi.ShikyuKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName)
        End Function

        Public Sub SetShoyoNameNull()
            Me(Me.tableM_NkyShoyoShikyubi.ShoyoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoShikyubi.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoShikyubi.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsInputFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName)
        End Function

        Public Sub SetInputFlgNull()
            Me(Me.tableM_NkyShoyoShikyubi.InputFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoShikyubi.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoShikyubi.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoShikyubi.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoShikyubiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoShikyubiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoShikyubiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoShikyubiRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyBankShitenData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyBankShiten As M_NkyBankShitenDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyBankShiten() As M_NkyBankShitenDataTable
        Get
            Return Me.tableM_NkyBankShiten
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyBankShitenData = CType(MyBase.Clone(), NkyBankShitenData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyBankShiten = CType(MyBase.Tables("M_NkyBankShiten"), M_NkyBankShitenDataTable)
        If Me.tableM_NkyBankShiten IsNot Nothing Then
            Me.tableM_NkyBankShiten.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyBankShitenData"
        Me.tableM_NkyBankShiten = New M_NkyBankShitenDataTable()
        MyBase.Tables.Add(Me.tableM_NkyBankShiten)
    End Sub

    Public Delegate Sub M_NkyBankShitenRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyBankShitenRowChangeEvent)

    Partial Public Class M_NkyBankShitenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyBankShitenRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnBankShitenID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnBankCode As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnBankNameFurigana As Global.System.Data.DataColumn

        Private columnShitenCode As Global.System.Data.DataColumn

        Private columnShitenName As Global.System.Data.DataColumn

        Private columnShitenNameFurigana As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyBankShiten"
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

        Public ReadOnly Property BankShitenIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankShitenID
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

        Public ReadOnly Property BankCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankCode
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Public ReadOnly Property BankNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankNameFurigana
            End Get
        End Property

        Public ReadOnly Property ShitenCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenCode
            End Get
        End Property

        Public ReadOnly Property ShitenNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenName
            End Get
        End Property

        Public ReadOnly Property ShitenNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenNameFurigana
            End Get
        End Property

        Public ReadOnly Property HyojiJunjoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyojiJunjo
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyBankShitenRow
            Get
                Return CType(Me.Rows(index), M_NkyBankShitenRow)
            End Get
        End Property

        Public Event M_NkyBankShitenRowChanging As M_NkyBankShitenRowChangeEventHandler

        Public Event M_NkyBankShitenRowChanged As M_NkyBankShitenRowChangeEventHandler

        Public Event M_NkyBankShitenRowDeleting As M_NkyBankShitenRowChangeEventHandler

        Public Event M_NkyBankShitenRowDeleted As M_NkyBankShitenRowChangeEventHandler

        Public Overloads Sub AddM_NkyBankShitenRow(ByVal row As M_NkyBankShitenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyBankShitenRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pBankShitenID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pBankCode As String, ByVal pBankName As String, ByVal pBankNameFurigana As String, ByVal pShitenCode As String, ByVal pShitenName As String, ByVal pShitenNameFurigana As String, ByVal pHyojiJunjo As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyBankShitenRow
            Dim rowM_NkyBankShitenRow As M_NkyBankShitenRow = CType(Me.NewRow(), M_NkyBankShitenRow)
            rowM_NkyBankShitenRow.ItemArray = New Object() {pJimushoID, pNaibuID, pBankShitenID, pStartYmd, pEndYmd, pBankCode, pBankName, pBankNameFurigana, pShitenCode, pShitenName, pShitenNameFurigana, pHyojiJunjo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyBankShitenRow)
            Return rowM_NkyBankShitenRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyBankShitenDataTable = CType(MyBase.Clone(), M_NkyBankShitenDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyBankShitenDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnBankShitenID = MyBase.Columns("BankShitenID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnBankCode = MyBase.Columns("BankCode")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnBankNameFurigana = MyBase.Columns("BankNameFurigana")
            Me.columnShitenCode = MyBase.Columns("ShitenCode")
            Me.columnShitenName = MyBase.Columns("ShitenName")
            Me.columnShitenNameFurigana = MyBase.Columns("ShitenNameFurigana")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnBankShitenID = New Global.System.Data.DataColumn("BankShitenID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankShitenID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnBankCode = New Global.System.Data.DataColumn("BankCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankCode)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnBankNameFurigana = New Global.System.Data.DataColumn("BankNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankNameFurigana)
            Me.columnShitenCode = New Global.System.Data.DataColumn("ShitenCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenCode)
            Me.columnShitenName = New Global.System.Data.DataColumn("ShitenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenName)
            Me.columnShitenNameFurigana = New Global.System.Data.DataColumn("ShitenNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenNameFurigana)
            Me.columnHyojiJunjo = New Global.System.Data.DataColumn("HyojiJunjo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyBankShitenRow() As M_NkyBankShitenRow
            Return CType(Me.NewRow(), M_NkyBankShitenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyBankShitenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyBankShitenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyBankShitenRowChanged(Me, New M_NkyBankShitenRowChangeEvent(CType(e.Row, M_NkyBankShitenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyBankShitenRowChanging(Me, New M_NkyBankShitenRowChangeEvent(CType(e.Row, M_NkyBankShitenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyBankShitenRowDeleted(Me, New M_NkyBankShitenRowChangeEvent(CType(e.Row, M_NkyBankShitenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyBankShitenRowDeleting(Me, New M_NkyBankShitenRowChangeEvent(CType(e.Row, M_NkyBankShitenRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyBankShitenRow(ByVal row As M_NkyBankShitenRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyBankShitenRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyBankShiten As M_NkyBankShitenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyBankShiten = CType(Me.Table, M_NkyBankShitenDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankShitenID() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankShitenID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankCode() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankName() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenCode() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenName() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBankShiten' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBankShiten' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyBankShiten.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyBankShiten.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankShitenIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName)
        End Function

        Public Sub SetBankShitenIDNull()
            Me(Me.tableM_NkyBankShiten.BankShitenIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyBankShiten.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyBankShiten.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName)
        End Function

        Public Sub SetBankCodeNull()
            Me(Me.tableM_NkyBankShiten.BankCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName)
        End Function

        Public Sub SetBankNameNull()
            Me(Me.tableM_NkyBankShiten.BankNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetBankNameFuriganaNull()
            Me(Me.tableM_NkyBankShiten.BankNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName)
        End Function

        Public Sub SetShitenCodeNull()
            Me(Me.tableM_NkyBankShiten.ShitenCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName)
        End Function

        Public Sub SetShitenNameNull()
            Me(Me.tableM_NkyBankShiten.ShitenNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetShitenNameFuriganaNull()
            Me(Me.tableM_NkyBankShiten.ShitenNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyBankShiten.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyBankShiten.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyBankShiten.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyBankShiten.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyBankShitenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyBankShitenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyBankShitenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyBankShitenRow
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

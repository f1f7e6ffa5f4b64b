' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainFurikomiKozaData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainFurikomiKoza As M_NkyShainFurikomiKozaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainFurikomiKoza() As M_NkyShainFurikomiKozaDataTable
        Get
            Return Me.tableM_NkyShainFurikomiKoza
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainFurikomiKozaData = CType(MyBase.Clone(), NkyShainFurikomiKozaData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainFurikomiKoza = CType(MyBase.Tables("M_NkyShainFurikomiKoza"), M_NkyShainFurikomiKozaDataTable)
        If Me.tableM_NkyShainFurikomiKoza IsNot Nothing Then
            Me.tableM_NkyShainFurikomiKoza.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainFurikomiKozaData"
        Me.tableM_NkyShainFurikomiKoza = New M_NkyShainFurikomiKozaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainFurikomiKoza)
    End Sub

    Public Delegate Sub M_NkyShainFurikomiKozaRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainFurikomiKozaRowChangeEvent)

    Partial Public Class M_NkyShainFurikomiKozaDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainFurikomiKozaRow)

        Private columnBankCode As Global.System.Data.DataColumn

        Private columnFurikomiBankID As Global.System.Data.DataColumn

        Private columnFurikomiKozaID As Global.System.Data.DataColumn

        Private columnBankName As Global.System.Data.DataColumn

        Private columnShitenCode As Global.System.Data.DataColumn

        Private columnShitenName As Global.System.Data.DataColumn

        Private columnKozaShubetsu As Global.System.Data.DataColumn

        Private columnKozaCode As Global.System.Data.DataColumn

        Private columnShitenNameFurigana As Global.System.Data.DataColumn

        Private columnKozaName As Global.System.Data.DataColumn

        Private columnKozaNameFurigana As Global.System.Data.DataColumn

        Private columnFurikomi As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKyuyoShoyoKbn As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnBankNameKbn As Global.System.Data.DataColumn

        Private columnBankNameFurigana As Global.System.Data.DataColumn

        Private columnBankNameFuriganaKbn As Global.System.Data.DataColumn

        Private columnShitenCodeKbn As Global.System.Data.DataColumn

        Private columnShitenNameKbn As Global.System.Data.DataColumn

        Private columnShitenNameFuriganaKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainFurikomiKoza"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BankCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankCode
            End Get
        End Property

        Public ReadOnly Property FurikomiBankIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurikomiBankID
            End Get
        End Property

        Public ReadOnly Property FurikomiKozaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurikomiKozaID
            End Get
        End Property

        Public ReadOnly Property BankNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankName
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

        Public ReadOnly Property KozaShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaShubetsu
            End Get
        End Property

        Public ReadOnly Property KozaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaCode
            End Get
        End Property

        Public ReadOnly Property ShitenNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenNameFurigana
            End Get
        End Property

        Public ReadOnly Property KozaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaName
            End Get
        End Property

        Public ReadOnly Property KozaNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaNameFurigana
            End Get
        End Property

        Public ReadOnly Property FurikomiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurikomi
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property KyuyoShoyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShoyoKbn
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

        Public ReadOnly Property BankNameKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankNameKbn
            End Get
        End Property

        Public ReadOnly Property BankNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankNameFurigana
            End Get
        End Property

        Public ReadOnly Property BankNameFuriganaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBankNameFuriganaKbn
            End Get
        End Property

        Public ReadOnly Property ShitenCodeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenCodeKbn
            End Get
        End Property

        Public ReadOnly Property ShitenNameKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenNameKbn
            End Get
        End Property

        Public ReadOnly Property ShitenNameFuriganaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShitenNameFuriganaKbn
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainFurikomiKozaRow
            Get
                Return CType(Me.Rows(index), M_NkyShainFurikomiKozaRow)
            End Get
        End Property

        Public Event M_NkyShainFurikomiKozaRowChanging As M_NkyShainFurikomiKozaRowChangeEventHandler

        Public Event M_NkyShainFurikomiKozaRowChanged As M_NkyShainFurikomiKozaRowChangeEventHandler

        Public Event M_NkyShainFurikomiKozaRowDeleting As M_NkyShainFurikomiKozaRowChangeEventHandler

        Public Event M_NkyShainFurikomiKozaRowDeleted As M_NkyShainFurikomiKozaRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainFurikomiKozaRow(ByVal row As M_NkyShainFurikomiKozaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShainFurikomiKozaRow(ByVal pBankCode As String, ByVal pFurikomiBankID As Integer, ByVal pFurikomiKozaID As String, ByVal pBankName As String, ByVal pShitenCode As String, ByVal pShitenName As String, ByVal pKozaShubetsu As Integer, ByVal pKozaCode As String, ByVal pShitenNameFurigana As String, ByVal pKozaName As String, ByVal pKozaNameFurigana As String, ByVal pFurikomi As String, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pKyuyoShoyoKbn As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pBankNameKbn As Integer, ByVal pBankNameFurigana As String, ByVal pBankNameFuriganaKbn As Integer, ByVal pShitenCodeKbn As Integer, ByVal pShitenNameKbn As Integer, ByVal pShitenNameFuriganaKbn As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShainFurikomiKozaRow
            Dim rowM_NkyShainFurikomiKozaRow As M_NkyShainFurikomiKozaRow = CType(Me.NewRow(), M_NkyShainFurikomiKozaRow)
            rowM_NkyShainFurikomiKozaRow.ItemArray = New Object() {pBankCode, pFurikomiBankID, pFurikomiKozaID, pBankName, pShitenCode, pShitenName, pKozaShubetsu, pKozaCode, pShitenNameFurigana, pKozaName, pKozaNameFurigana, pFurikomi, pJimushoID, pNaibuID, pKanriID, pKyuyoShoyoKbn, pStartYmd, pEndYmd, pBankNameKbn, pBankNameFurigana, pBankNameFuriganaKbn, pShitenCodeKbn, pShitenNameKbn, pShitenNameFuriganaKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShainFurikomiKozaRow)
            Return rowM_NkyShainFurikomiKozaRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainFurikomiKozaDataTable = CType(MyBase.Clone(), M_NkyShainFurikomiKozaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainFurikomiKozaDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBankCode = MyBase.Columns("BankCode")
            Me.columnFurikomiBankID = MyBase.Columns("FurikomiBankID")
            Me.columnFurikomiKozaID = MyBase.Columns("FurikomiKozaID")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnShitenCode = MyBase.Columns("ShitenCode")
            Me.columnShitenName = MyBase.Columns("ShitenName")
            Me.columnKozaShubetsu = MyBase.Columns("KozaShubetsu")
            Me.columnKozaCode = MyBase.Columns("KozaCode")
            Me.columnShitenNameFurigana = MyBase.Columns("ShitenNameFurigana")
            Me.columnKozaName = MyBase.Columns("KozaName")
            Me.columnKozaNameFurigana = MyBase.Columns("KozaNameFurigana")
            Me.columnFurikomi = MyBase.Columns("Furikomi")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKyuyoShoyoKbn = MyBase.Columns("KyuyoShoyoKbn")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnBankNameKbn = MyBase.Columns("BankNameKbn")
            Me.columnBankNameFurigana = MyBase.Columns("BankNameFurigana")
            Me.columnBankNameFuriganaKbn = MyBase.Columns("BankNameFuriganaKbn")
            Me.columnShitenCodeKbn = MyBase.Columns("ShitenCodeKbn")
            Me.columnShitenNameKbn = MyBase.Columns("ShitenNameKbn")
            Me.columnShitenNameFuriganaKbn = MyBase.Columns("ShitenNameFuriganaKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnBankCode = New Global.System.Data.DataColumn("BankCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankCode)
            Me.columnFurikomiBankID = New Global.System.Data.DataColumn("FurikomiBankID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurikomiBankID)
            Me.columnFurikomiKozaID = New Global.System.Data.DataColumn("FurikomiKozaID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurikomiKozaID)
            Me.columnBankName = New Global.System.Data.DataColumn("BankName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnShitenCode = New Global.System.Data.DataColumn("ShitenCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenCode)
            Me.columnShitenName = New Global.System.Data.DataColumn("ShitenName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenName)
            Me.columnKozaShubetsu = New Global.System.Data.DataColumn("KozaShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaShubetsu)
            Me.columnKozaCode = New Global.System.Data.DataColumn("KozaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaCode)
            Me.columnShitenNameFurigana = New Global.System.Data.DataColumn("ShitenNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenNameFurigana)
            Me.columnKozaName = New Global.System.Data.DataColumn("KozaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaName)
            Me.columnKozaNameFurigana = New Global.System.Data.DataColumn("KozaNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaNameFurigana)
            Me.columnFurikomi = New Global.System.Data.DataColumn("Furikomi", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurikomi)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKyuyoShoyoKbn = New Global.System.Data.DataColumn("KyuyoShoyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShoyoKbn)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnBankNameKbn = New Global.System.Data.DataColumn("BankNameKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankNameKbn)
            Me.columnBankNameFurigana = New Global.System.Data.DataColumn("BankNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankNameFurigana)
            Me.columnBankNameFuriganaKbn = New Global.System.Data.DataColumn("BankNameFuriganaKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankNameFuriganaKbn)
            Me.columnShitenCodeKbn = New Global.System.Data.DataColumn("ShitenCodeKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenCodeKbn)
            Me.columnShitenNameKbn = New Global.System.Data.DataColumn("ShitenNameKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenNameKbn)
            Me.columnShitenNameFuriganaKbn = New Global.System.Data.DataColumn("ShitenNameFuriganaKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenNameFuriganaKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShainFurikomiKozaRow() As M_NkyShainFurikomiKozaRow
            Return CType(Me.NewRow(), M_NkyShainFurikomiKozaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainFurikomiKozaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainFurikomiKozaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainFurikomiKozaRowChanged(Me, New M_NkyShainFurikomiKozaRowChangeEvent(CType(e.Row, M_NkyShainFurikomiKozaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainFurikomiKozaRowChanging(Me, New M_NkyShainFurikomiKozaRowChangeEvent(CType(e.Row, M_NkyShainFurikomiKozaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainFurikomiKozaRowDeleted(Me, New M_NkyShainFurikomiKozaRowChangeEvent(CType(e.Row, M_NkyShainFurikomiKozaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainFurikomiKozaRowDeleting(Me, New M_NkyShainFurikomiKozaRowChangeEvent(CType(e.Row, M_NkyShainFurikomiKozaRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainFurikomiKozaRow(ByVal row As M_NkyShainFurikomiKozaRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainFurikomiKozaRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainFurikomiKoza As M_NkyShainFurikomiKozaDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainFurikomiKoza = CType(Me.Table, M_NkyShainFurikomiKozaDataTable)
        End Sub

        Public Property NBankCode() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFurikomiBankID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FurikomiBankID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFurikomiKozaID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FurikomiKozaID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankName() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenCode() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenName() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaShubetsu() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaShubetsu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaCode() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaName() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFurikomi() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Furikomi() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoShoyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShoyoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankNameKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankNameFuriganaKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankNameFuriganaKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenCodeKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenCodeKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenNameKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenNameFuriganaKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenNameFuriganaKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFurikomiKoza' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFurikomiKoza' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBankCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName)
        End Function

        Public Sub SetBankCodeNull()
            Me(Me.tableM_NkyShainFurikomiKoza.BankCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFurikomiBankIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName)
        End Function

        Public Sub SetFurikomiBankIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.FurikomiBankIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFurikomiKozaIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName)
        End Function

        Public Sub SetFurikomiKozaIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.FurikomiKozaIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName)
        End Function

        Public Sub SetBankNameNull()
            Me(Me.tableM_NkyShainFurikomiKoza.BankNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName)
        End Function

        Public Sub SetShitenCodeNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName)
        End Function

        Public Sub SetShitenNameNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName)
        End Function

        Public Sub SetKozaShubetsuNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KozaShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName)
        End Function

        Public Sub SetKozaCodeNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KozaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetShitenNameFuriganaNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName)
        End Function

        Public Sub SetKozaNameNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KozaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetKozaNameFuriganaNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KozaNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFurikomiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName)
        End Function

        Public Sub SetFurikomiNull()
            Me(Me.tableM_NkyShainFurikomiKoza.FurikomiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoShoyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName)
        End Function

        Public Sub SetKyuyoShoyoKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.KyuyoShoyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainFurikomiKoza.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainFurikomiKoza.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName)
        End Function

        Public Sub SetBankNameKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.BankNameKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetBankNameFuriganaNull()
            Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBankNameFuriganaKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName)
        End Function

        Public Sub SetBankNameFuriganaKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.BankNameFuriganaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenCodeKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName)
        End Function

        Public Sub SetShitenCodeKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenCodeKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName)
        End Function

        Public Sub SetShitenNameKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShitenNameFuriganaKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName)
        End Function

        Public Sub SetShitenNameFuriganaKbnNull()
            Me(Me.tableM_NkyShainFurikomiKoza.ShitenNameFuriganaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainFurikomiKoza.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainFurikomiKoza.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainFurikomiKozaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainFurikomiKozaRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainFurikomiKozaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainFurikomiKozaRow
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

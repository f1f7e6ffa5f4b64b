' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoShikyuData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoShikyu As M_NkyKyuyoShikyuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoShikyu() As M_NkyKyuyoShikyuDataTable
        Get
            Return Me.tableM_NkyKyuyoShikyu
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoShikyuData = CType(MyBase.Clone(), NkyKyuyoShikyuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoShikyu = CType(MyBase.Tables("M_NkyKyuyoShikyu"), M_NkyKyuyoShikyuDataTable)
        If Me.tableM_NkyKyuyoShikyu IsNot Nothing Then
            Me.tableM_NkyKyuyoShikyu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoShikyuData"
        Me.tableM_NkyKyuyoShikyu = New M_NkyKyuyoShikyuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoShikyu)
    End Sub

    Public Delegate Sub M_NkyKyuyoShikyuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoShikyuRowChangeEvent)

    Partial Public Class M_NkyKyuyoShikyuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoShikyuRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuName As Global.System.Data.DataColumn

        Private columnKoumokuUseFlg As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnKagenKbn As Global.System.Data.DataColumn

        Private columnKazeiKbn As Global.System.Data.DataColumn

        Private columnKoteiHendouKbn As Global.System.Data.DataColumn

        Private columnKoteigakuHendouKbn As Global.System.Data.DataColumn

        Private columnChinginShukeiKbn As Global.System.Data.DataColumn

        Private columnHoushuShukeiKbn As Global.System.Data.DataColumn

        Private columnZangyouFushurouKbn As Global.System.Data.DataColumn

        Private columnZangyouTankaKbn As Global.System.Data.DataColumn

        Private columnFushurouTankaKbn As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnKeisanShikiUseFlg As Global.System.Data.DataColumn

        Private columnKeisanTableUseFlg As Global.System.Data.DataColumn

        Private columnKeisanLevel As Global.System.Data.DataColumn

        Private columnShikyuHasuShori As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoShikyu"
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

        Public ReadOnly Property KoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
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

        Public ReadOnly Property KoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuName
            End Get
        End Property

        Public ReadOnly Property KoumokuUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuUseFlg
            End Get
        End Property

        Public ReadOnly Property KoumokuZokuseiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
            End Get
        End Property

        Public ReadOnly Property KagenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKagenKbn
            End Get
        End Property

        Public ReadOnly Property KazeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiKbn
            End Get
        End Property

        Public ReadOnly Property KoteiHendouKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoteiHendouKbn
            End Get
        End Property

        Public ReadOnly Property KoteigakuHendouKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoteigakuHendouKbn
            End Get
        End Property

        Public ReadOnly Property ChinginShukeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinginShukeiKbn
            End Get
        End Property

        Public ReadOnly Property HoushuShukeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoushuShukeiKbn
            End Get
        End Property

        Public ReadOnly Property ZangyouFushurouKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZangyouFushurouKbn
            End Get
        End Property

        Public ReadOnly Property ZangyouTankaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZangyouTankaKbn
            End Get
        End Property

        Public ReadOnly Property FushurouTankaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFushurouTankaKbn
            End Get
        End Property

        Public ReadOnly Property TitlePrintKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitlePrintKbn
            End Get
        End Property

        Public ReadOnly Property KeisanShikiUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanShikiUseFlg
            End Get
        End Property

        Public ReadOnly Property KeisanTableUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanTableUseFlg
            End Get
        End Property

        Public ReadOnly Property KeisanLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanLevel
            End Get
        End Property

        Public ReadOnly Property ShikyuHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuHasuShori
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoShikyuRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoShikyuRow)
            End Get
        End Property

        Public Event M_NkyKyuyoShikyuRowChanging As M_NkyKyuyoShikyuRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuRowChanged As M_NkyKyuyoShikyuRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuRowDeleting As M_NkyKyuyoShikyuRowChangeEventHandler

        Public Event M_NkyKyuyoShikyuRowDeleted As M_NkyKyuyoShikyuRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoShikyuRow(ByVal row As M_NkyKyuyoShikyuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoShikyuRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuName As String, ByVal pKoumokuUseFlg As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pKagenKbn As String, ByVal pKazeiKbn As Boolean, ByVal pKoteiHendouKbn As Integer, ByVal pKoteigakuHendouKbn As String, ByVal pChinginShukeiKbn As String, ByVal pHoushuShukeiKbn As String, ByVal pZangyouFushurouKbn As Integer, ByVal pZangyouTankaKbn As Boolean, ByVal pFushurouTankaKbn As Boolean, ByVal pTitlePrintKbn As String, ByVal pKeisanShikiUseFlg As Boolean, ByVal pKeisanTableUseFlg As Boolean, ByVal pKeisanLevel As Integer, ByVal pShikyuHasuShori As String, ByVal pHyojiJunjo As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoShikyuRow
            Dim rowM_NkyKyuyoShikyuRow As M_NkyKyuyoShikyuRow = CType(Me.NewRow(), M_NkyKyuyoShikyuRow)
            rowM_NkyKyuyoShikyuRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuID, pStartYmd, pEndYmd, pKoumokuName, pKoumokuUseFlg, pKoumokuZokuseiCode, pKagenKbn, pKazeiKbn, pKoteiHendouKbn, pKoteigakuHendouKbn, pChinginShukeiKbn, pHoushuShukeiKbn, pZangyouFushurouKbn, pZangyouTankaKbn, pFushurouTankaKbn, pTitlePrintKbn, pKeisanShikiUseFlg, pKeisanTableUseFlg, pKeisanLevel, pShikyuHasuShori, pHyojiJunjo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoShikyuRow)
            Return rowM_NkyKyuyoShikyuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoShikyuDataTable = CType(MyBase.Clone(), M_NkyKyuyoShikyuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoShikyuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuName = MyBase.Columns("KoumokuName")
            Me.columnKoumokuUseFlg = MyBase.Columns("KoumokuUseFlg")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnKagenKbn = MyBase.Columns("KagenKbn")
            Me.columnKazeiKbn = MyBase.Columns("KazeiKbn")
            Me.columnKoteiHendouKbn = MyBase.Columns("KoteiHendouKbn")
            Me.columnKoteigakuHendouKbn = MyBase.Columns("KoteigakuHendouKbn")
            Me.columnChinginShukeiKbn = MyBase.Columns("ChinginShukeiKbn")
            Me.columnHoushuShukeiKbn = MyBase.Columns("HoushuShukeiKbn")
            Me.columnZangyouFushurouKbn = MyBase.Columns("ZangyouFushurouKbn")
            Me.columnZangyouTankaKbn = MyBase.Columns("ZangyouTankaKbn")
            Me.columnFushurouTankaKbn = MyBase.Columns("FushurouTankaKbn")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
            Me.columnKeisanTableUseFlg = MyBase.Columns("KeisanTableUseFlg")
            Me.columnKeisanLevel = MyBase.Columns("KeisanLevel")
            Me.columnShikyuHasuShori = MyBase.Columns("ShikyuHasuShori")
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
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuName = New Global.System.Data.DataColumn("KoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuName)
            Me.columnKoumokuUseFlg = New Global.System.Data.DataColumn("KoumokuUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuUseFlg)
            Me.columnKoumokuZokuseiCode = New Global.System.Data.DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnKagenKbn = New Global.System.Data.DataColumn("KagenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKagenKbn)
            Me.columnKazeiKbn = New Global.System.Data.DataColumn("KazeiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiKbn)
            Me.columnKoteiHendouKbn = New Global.System.Data.DataColumn("KoteiHendouKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoteiHendouKbn)
            Me.columnKoteigakuHendouKbn = New Global.System.Data.DataColumn("KoteigakuHendouKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoteigakuHendouKbn)
            Me.columnChinginShukeiKbn = New Global.System.Data.DataColumn("ChinginShukeiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChinginShukeiKbn)
            Me.columnHoushuShukeiKbn = New Global.System.Data.DataColumn("HoushuShukeiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuShukeiKbn)
            Me.columnZangyouFushurouKbn = New Global.System.Data.DataColumn("ZangyouFushurouKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZangyouFushurouKbn)
            Me.columnZangyouTankaKbn = New Global.System.Data.DataColumn("ZangyouTankaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZangyouTankaKbn)
            Me.columnFushurouTankaKbn = New Global.System.Data.DataColumn("FushurouTankaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFushurouTankaKbn)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnKeisanShikiUseFlg = New Global.System.Data.DataColumn("KeisanShikiUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiUseFlg)
            Me.columnKeisanTableUseFlg = New Global.System.Data.DataColumn("KeisanTableUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanTableUseFlg)
            Me.columnKeisanLevel = New Global.System.Data.DataColumn("KeisanLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanLevel)
            Me.columnShikyuHasuShori = New Global.System.Data.DataColumn("ShikyuHasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuHasuShori)
            Me.columnHyojiJunjo = New Global.System.Data.DataColumn("HyojiJunjo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKyuyoShikyuRow() As M_NkyKyuyoShikyuRow
            Return CType(Me.NewRow(), M_NkyKyuyoShikyuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoShikyuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoShikyuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoShikyuRowChanged(Me, New M_NkyKyuyoShikyuRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoShikyuRowChanging(Me, New M_NkyKyuyoShikyuRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoShikyuRowDeleted(Me, New M_NkyKyuyoShikyuRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoShikyuRowDeleting(Me, New M_NkyKyuyoShikyuRowChangeEvent(CType(e.Row, M_NkyKyuyoShikyuRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoShikyuRow(ByVal row As M_NkyKyuyoShikyuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyuRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoShikyu As M_NkyKyuyoShikyuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoShikyu = CType(Me.Table, M_NkyKyuyoShikyuDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKagenKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KagenKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKazeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KazeiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoteiHendouKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoteiHendouKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoteigakuHendouKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoteigakuHendouKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NChinginShukeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ChinginShukeiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuShukeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuShukeiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZangyouFushurouKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZangyouFushurouKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZangyouTankaKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZangyouTankaKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFushurouTankaKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FushurouTankaKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanTableUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanTableUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanLevel() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanLevel() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuHasuShori() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoShikyu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoShikyu.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoShikyu.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoShikyu.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoShikyu.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoumokuUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKagenKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName)
        End Function

        Public Sub SetKagenKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.KagenKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKazeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName)
        End Function

        Public Sub SetKazeiKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.KazeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoteiHendouKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName)
        End Function

        Public Sub SetKoteiHendouKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoteiHendouKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoteigakuHendouKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName)
        End Function

        Public Sub SetKoteigakuHendouKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.KoteigakuHendouKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChinginShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetChinginShukeiKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.ChinginShukeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetHoushuShukeiKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.HoushuShukeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZangyouFushurouKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName)
        End Function

        Public Sub SetZangyouFushurouKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.ZangyouFushurouKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZangyouTankaKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName)
        End Function

        Public Sub SetZangyouTankaKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.ZangyouTankaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFushurouTankaKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName)
        End Function

        Public Sub SetFushurouTankaKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.FushurouTankaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableM_NkyKyuyoShikyu.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyKyuyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanTableUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanTableUseFlgNull()
            Me(Me.tableM_NkyKyuyoShikyu.KeisanTableUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName)
        End Function

        Public Sub SetKeisanLevelNull()
            Me(Me.tableM_NkyKyuyoShikyu.KeisanLevelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetShikyuHasuShoriNull()
            Me(Me.tableM_NkyKyuyoShikyu.ShikyuHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyKyuyoShikyu.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoShikyu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoShikyu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoShikyu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoShikyuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoShikyuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoShikyuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoShikyuRow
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

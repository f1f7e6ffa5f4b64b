' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoMeisaiShikyuData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyKyuyoMeisaiShikyu As T_NkyKyuyoMeisaiShikyuDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyKyuyoMeisaiShikyu() As T_NkyKyuyoMeisaiShikyuDataTable
        Get
            Return Me.tableT_NkyKyuyoMeisaiShikyu
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoMeisaiShikyuData = CType(MyBase.Clone(), NkyKyuyoMeisaiShikyuData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyKyuyoMeisaiShikyu = CType(MyBase.Tables("T_NkyKyuyoMeisaiShikyu"), T_NkyKyuyoMeisaiShikyuDataTable)
        If Me.tableT_NkyKyuyoMeisaiShikyu IsNot Nothing Then
            Me.tableT_NkyKyuyoMeisaiShikyu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoMeisaiShikyuData"
        Me.tableT_NkyKyuyoMeisaiShikyu = New T_NkyKyuyoMeisaiShikyuDataTable()
        MyBase.Tables.Add(Me.tableT_NkyKyuyoMeisaiShikyu)
    End Sub

    Public Delegate Sub T_NkyKyuyoMeisaiShikyuRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyKyuyoMeisaiShikyuRowChangeEvent)

    Partial Public Class T_NkyKyuyoMeisaiShikyuDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyKyuyoMeisaiShikyuRow)

        Private columnKoumokuSetteichi As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKoumokuLayoutID As Global.System.Data.DataColumn

        Private columnKoumokuDisplayName As Global.System.Data.DataColumn

        Private columnKoumokuSetteichiKbn As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnKoumokuKeisanKbn As Global.System.Data.DataColumn

        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn

        Private columnShikyuHasuShori As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnKazeiTaisho As Global.System.Data.DataColumn

        Private columnHikazeiTaisho As Global.System.Data.DataColumn

        Private columnChinginShukeiKbn As Global.System.Data.DataColumn

        Private columnHoushuShukeiKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyKyuyoMeisaiShikyu"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KoumokuSetteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuSetteichi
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

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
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

        Public ReadOnly Property KoumokuLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuLayoutID
            End Get
        End Property

        Public ReadOnly Property KoumokuDisplayNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuDisplayName
            End Get
        End Property

        Public ReadOnly Property KoumokuSetteichiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuSetteichiKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuZokuseiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
            End Get
        End Property

        Public ReadOnly Property KoumokuKeisanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKeisanKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuKeisanShikiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKeisanShiki
            End Get
        End Property

        Public ReadOnly Property ShikyuHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuHasuShori
            End Get
        End Property

        Public ReadOnly Property TitlePrintKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitlePrintKbn
            End Get
        End Property

        Public ReadOnly Property KazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiTaisho
            End Get
        End Property

        Public ReadOnly Property HikazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHikazeiTaisho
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyKyuyoMeisaiShikyuRow
            Get
                Return CType(Me.Rows(index), T_NkyKyuyoMeisaiShikyuRow)
            End Get
        End Property

        Public Event T_NkyKyuyoMeisaiShikyuRowChanging As T_NkyKyuyoMeisaiShikyuRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiShikyuRowChanged As T_NkyKyuyoMeisaiShikyuRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiShikyuRowDeleting As T_NkyKyuyoMeisaiShikyuRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiShikyuRowDeleted As T_NkyKyuyoMeisaiShikyuRowChangeEventHandler

        Public Overloads Sub AddT_NkyKyuyoMeisaiShikyuRow(ByVal row As T_NkyKyuyoMeisaiShikyuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddT_NkyKyuyoMeisaiShikyuRow(ByVal pKoumokuSetteichi As Decimal, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pKoumokuLayoutID As Integer, ByVal pKoumokuDisplayName As String, ByVal pKoumokuSetteichiKbn As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pKoumokuKeisanKbn As String, ByVal pKoumokuKeisanShiki As String, ByVal pShikyuHasuShori As String, ByVal pTitlePrintKbn As String, ByVal pKazeiTaisho As Decimal, ByVal pHikazeiTaisho As Decimal, ByVal pChinginShukeiKbn As String, ByVal pHoushuShukeiKbn As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As T_NkyKyuyoMeisaiShikyuRow
            Dim rowT_NkyKyuyoMeisaiShikyuRow As T_NkyKyuyoMeisaiShikyuRow = CType(Me.NewRow(), T_NkyKyuyoMeisaiShikyuRow)
            rowT_NkyKyuyoMeisaiShikyuRow.ItemArray = New Object() {pKoumokuSetteichi, pJimushoID, pNaibuID, pKanriID, pKoyouKbnID, pKoumokuKbn, pKoumokuID, pTsuki, pKai, pKoumokuLayoutID, pKoumokuDisplayName, pKoumokuSetteichiKbn, pKoumokuZokuseiCode, pKoumokuKeisanKbn, pKoumokuKeisanShiki, pShikyuHasuShori, pTitlePrintKbn, pKazeiTaisho, pHikazeiTaisho, pChinginShukeiKbn, pHoushuShukeiKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowT_NkyKyuyoMeisaiShikyuRow)
            Return rowT_NkyKyuyoMeisaiShikyuRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyKyuyoMeisaiShikyuDataTable = CType(MyBase.Clone(), T_NkyKyuyoMeisaiShikyuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyKyuyoMeisaiShikyuDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKoumokuSetteichi = MyBase.Columns("KoumokuSetteichi")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKoumokuLayoutID = MyBase.Columns("KoumokuLayoutID")
            Me.columnKoumokuDisplayName = MyBase.Columns("KoumokuDisplayName")
            Me.columnKoumokuSetteichiKbn = MyBase.Columns("KoumokuSetteichiKbn")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnKoumokuKeisanKbn = MyBase.Columns("KoumokuKeisanKbn")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
            Me.columnShikyuHasuShori = MyBase.Columns("ShikyuHasuShori")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnHikazeiTaisho = MyBase.Columns("HikazeiTaisho")
            Me.columnChinginShukeiKbn = MyBase.Columns("ChinginShukeiKbn")
            Me.columnHoushuShukeiKbn = MyBase.Columns("HoushuShukeiKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnKoumokuSetteichi = New Global.System.Data.DataColumn("KoumokuSetteichi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuSetteichi)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKoumokuLayoutID = New Global.System.Data.DataColumn("KoumokuLayoutID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuLayoutID)
            Me.columnKoumokuDisplayName = New Global.System.Data.DataColumn("KoumokuDisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuDisplayName)
            Me.columnKoumokuSetteichiKbn = New Global.System.Data.DataColumn("KoumokuSetteichiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuSetteichiKbn)
            Me.columnKoumokuZokuseiCode = New Global.System.Data.DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnKoumokuKeisanKbn = New Global.System.Data.DataColumn("KoumokuKeisanKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanKbn)
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnShikyuHasuShori = New Global.System.Data.DataColumn("ShikyuHasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuHasuShori)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnKazeiTaisho = New Global.System.Data.DataColumn("KazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiTaisho)
            Me.columnHikazeiTaisho = New Global.System.Data.DataColumn("HikazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHikazeiTaisho)
            Me.columnChinginShukeiKbn = New Global.System.Data.DataColumn("ChinginShukeiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChinginShukeiKbn)
            Me.columnHoushuShukeiKbn = New Global.System.Data.DataColumn("HoushuShukeiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuShukeiKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewT_NkyKyuyoMeisaiShikyuRow() As T_NkyKyuyoMeisaiShikyuRow
            Return CType(Me.NewRow(), T_NkyKyuyoMeisaiShikyuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyKyuyoMeisaiShikyuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyKyuyoMeisaiShikyuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyKyuyoMeisaiShikyuRowChanged(Me, New T_NkyKyuyoMeisaiShikyuRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyKyuyoMeisaiShikyuRowChanging(Me, New T_NkyKyuyoMeisaiShikyuRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyKyuyoMeisaiShikyuRowDeleted(Me, New T_NkyKyuyoMeisaiShikyuRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiShikyuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyKyuyoMeisaiShikyuRowDeleting(Me, New T_NkyKyuyoMeisaiShikyuRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiShikyuRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyKyuyoMeisaiShikyuRow(ByVal row As T_NkyKyuyoMeisaiShikyuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiShikyuRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyKyuyoMeisaiShikyu As T_NkyKyuyoMeisaiShikyuDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyKyuyoMeisaiShikyu = CType(Me.Table, T_NkyKyuyoMeisaiShikyuDataTable)
        End Sub

        Public Property NKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanShiki() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuHasuShori() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuHasuShori() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property KazeiTaisho() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHikazeiTaisho() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HikazeiTaisho() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NChinginShukeiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ChinginShukeiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuShukeiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuShukeiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisaiShikyu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisaiShikyu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuLayoutIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuDisplayNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuSetteichiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetShikyuHasuShoriNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.ShikyuHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName)
        End Function

        Public Sub SetKazeiTaishoNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.KazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHikazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName)
        End Function

        Public Sub SetHikazeiTaishoNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.HikazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChinginShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetChinginShukeiKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.ChinginShukeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetHoushuShukeiKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.HoushuShukeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyKyuyoMeisaiShikyu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiShikyuRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyKyuyoMeisaiShikyuRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyKyuyoMeisaiShikyuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyKyuyoMeisaiShikyuRow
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

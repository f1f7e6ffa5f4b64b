' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoMeisaiKojoData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyShoyoMeisaiKojo As T_NkyShoyoMeisaiKojoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public Const ID As String = "NkyShoyoMeisaiKojoData"

    Public ReadOnly Property T_NkyShoyoMeisaiKojo() As T_NkyShoyoMeisaiKojoDataTable
        Get
            Return Me.tableT_NkyShoyoMeisaiKojo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoMeisaiKojoData = CType(MyBase.Clone(), NkyShoyoMeisaiKojoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyShoyoMeisaiKojo = CType(MyBase.Tables("T_NkyShoyoMeisaiKojo"), T_NkyShoyoMeisaiKojoDataTable)
        If Me.tableT_NkyShoyoMeisaiKojo IsNot Nothing Then
            Me.tableT_NkyShoyoMeisaiKojo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoMeisaiKojoData"
        Me.tableT_NkyShoyoMeisaiKojo = New T_NkyShoyoMeisaiKojoDataTable()
        MyBase.Tables.Add(Me.tableT_NkyShoyoMeisaiKojo)
    End Sub

    Public Delegate Sub T_NkyShoyoMeisaiKojoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyShoyoMeisaiKojoRowChangeEvent)

    Partial Public Class T_NkyShoyoMeisaiKojoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShoyoMeisaiKojoRow)

        Private columnKai As Global.System.Data.DataColumn

        Private columnKoumokuSetteichi As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKoumokuLayoutID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuDisplayName As Global.System.Data.DataColumn

        Private columnKoumokuSetteichiKbn As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnKoumokuKeisanKbn As Global.System.Data.DataColumn

        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn

        Private columnKojoHasuShori As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyShoyoMeisaiKojo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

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

        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        Public ReadOnly Property KoumokuLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuLayoutID
            End Get
        End Property

        Public ReadOnly Property KoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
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

        Public ReadOnly Property KojoHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoHasuShori
            End Get
        End Property

        Public ReadOnly Property TitlePrintKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitlePrintKbn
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyShoyoMeisaiKojoRow
            Get
                Return CType(Me.Rows(index), T_NkyShoyoMeisaiKojoRow)
            End Get
        End Property

        Public Event T_NkyShoyoMeisaiKojoRowChanging As T_NkyShoyoMeisaiKojoRowChangeEventHandler

        Public Event T_NkyShoyoMeisaiKojoRowChanged As T_NkyShoyoMeisaiKojoRowChangeEventHandler

        Public Event T_NkyShoyoMeisaiKojoRowDeleting As T_NkyShoyoMeisaiKojoRowChangeEventHandler

        Public Event T_NkyShoyoMeisaiKojoRowDeleted As T_NkyShoyoMeisaiKojoRowChangeEventHandler

        Public Overloads Sub AddT_NkyShoyoMeisaiKojoRow(ByVal row As T_NkyShoyoMeisaiKojoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddT_NkyShoyoMeisaiKojoRow(ByVal pKai As Integer, ByVal pKoumokuSetteichi As Decimal, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pTsuki As Integer, ByVal pKanriID As Integer, ByVal pKoumokuID As Integer, ByVal pKoumokuLayoutID As Integer, ByVal pKoumokuKbn As String, ByVal pKoyouKbnID As Integer, ByVal pKoumokuDisplayName As String, ByVal pKoumokuSetteichiKbn As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pKoumokuKeisanKbn As String, ByVal pKoumokuKeisanShiki As String, ByVal pKojoHasuShori As String, ByVal pTitlePrintKbn As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As T_NkyShoyoMeisaiKojoRow
            Dim rowT_NkyShoyoMeisaiKojoRow As T_NkyShoyoMeisaiKojoRow = CType(Me.NewRow(), T_NkyShoyoMeisaiKojoRow)
            rowT_NkyShoyoMeisaiKojoRow.ItemArray = New Object() {pKai, pKoumokuSetteichi, pJimushoID, pNaibuID, pTsuki, pKanriID, pKoumokuID, pKoumokuLayoutID, pKoumokuKbn, pKoyouKbnID, pKoumokuDisplayName, pKoumokuSetteichiKbn, pKoumokuZokuseiCode, pKoumokuKeisanKbn, pKoumokuKeisanShiki, pKojoHasuShori, pTitlePrintKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowT_NkyShoyoMeisaiKojoRow)
            Return rowT_NkyShoyoMeisaiKojoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyShoyoMeisaiKojoDataTable = CType(MyBase.Clone(), T_NkyShoyoMeisaiKojoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyShoyoMeisaiKojoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKoumokuSetteichi = MyBase.Columns("KoumokuSetteichi")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuLayoutID = MyBase.Columns("KoumokuLayoutID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuDisplayName = MyBase.Columns("KoumokuDisplayName")
            Me.columnKoumokuSetteichiKbn = MyBase.Columns("KoumokuSetteichiKbn")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnKoumokuKeisanKbn = MyBase.Columns("KoumokuKeisanKbn")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
            Me.columnKojoHasuShori = MyBase.Columns("KojoHasuShori")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKoumokuSetteichi = New Global.System.Data.DataColumn("KoumokuSetteichi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuSetteichi)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuLayoutID = New Global.System.Data.DataColumn("KoumokuLayoutID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuLayoutID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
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
            Me.columnKojoHasuShori = New Global.System.Data.DataColumn("KojoHasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoHasuShori)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewT_NkyShoyoMeisaiKojoRow() As T_NkyShoyoMeisaiKojoRow
            Return CType(Me.NewRow(), T_NkyShoyoMeisaiKojoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyShoyoMeisaiKojoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyShoyoMeisaiKojoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyShoyoMeisaiKojoRowChanged(Me, New T_NkyShoyoMeisaiKojoRowChangeEvent(CType(e.Row, T_NkyShoyoMeisaiKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyShoyoMeisaiKojoRowChanging(Me, New T_NkyShoyoMeisaiKojoRowChangeEvent(CType(e.Row, T_NkyShoyoMeisaiKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyShoyoMeisaiKojoRowDeleted(Me, New T_NkyShoyoMeisaiKojoRowChangeEvent(CType(e.Row, T_NkyShoyoMeisaiKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyShoyoMeisaiKojoRowDeleting(Me, New T_NkyShoyoMeisaiKojoRowChangeEvent(CType(e.Row, T_NkyShoyoMeisaiKojoRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyShoyoMeisaiKojoRow(ByVal row As T_NkyShoyoMeisaiKojoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyShoyoMeisaiKojoRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyShoyoMeisaiKojo As T_NkyShoyoMeisaiKojoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyShoyoMeisaiKojo = CType(Me.Table, T_NkyShoyoMeisaiKojoDataTable)
        End Sub

        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanShiki() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKojoHasuShori() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoHasuShori() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisaiKojo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoMeisaiKojo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuLayoutIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuDisplayNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiKbnNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuSetteichiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanKbnNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKojoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKojoHasuShoriNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.KojoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyShoyoMeisaiKojo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyShoyoMeisaiKojoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyShoyoMeisaiKojoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyShoyoMeisaiKojoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyShoyoMeisaiKojoRow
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

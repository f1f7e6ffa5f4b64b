' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoCalcKojoData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyShoyoCalcKojo As T_NkyShoyoCalcKojoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyShoyoCalcKojo() As T_NkyShoyoCalcKojoDataTable
        Get
            Return Me.tableT_NkyShoyoCalcKojo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoCalcKojoData = CType(MyBase.Clone(), NkyShoyoCalcKojoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyShoyoCalcKojo = CType(MyBase.Tables("T_NkyShoyoCalcKojo"), T_NkyShoyoCalcKojoDataTable)
        If Me.tableT_NkyShoyoCalcKojo IsNot Nothing Then
            Me.tableT_NkyShoyoCalcKojo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoCalcKojoData"
        Me.tableT_NkyShoyoCalcKojo = New T_NkyShoyoCalcKojoDataTable()
        MyBase.Tables.Add(Me.tableT_NkyShoyoCalcKojo)
    End Sub

    Public Delegate Sub T_NkyShoyoCalcKojoRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyShoyoCalcKojoRowChangeEvent)

    Partial Public Class T_NkyShoyoCalcKojoDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyShoyoCalcKojoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuLayoutID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKoumokuDisplayName As Global.System.Data.DataColumn

        Private columnKoumokuSetteichi As Global.System.Data.DataColumn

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
            Me.TableName = "T_NkyShoyoCalcKojo"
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

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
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

        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        Public ReadOnly Property KoumokuDisplayNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuDisplayName
            End Get
        End Property

        Public ReadOnly Property KoumokuSetteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuSetteichi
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyShoyoCalcKojoRow
            Get
                Return CType(Me.Rows(index), T_NkyShoyoCalcKojoRow)
            End Get
        End Property

        Public Event T_NkyShoyoCalcKojoRowChanging As T_NkyShoyoCalcKojoRowChangeEventHandler

        Public Event T_NkyShoyoCalcKojoRowChanged As T_NkyShoyoCalcKojoRowChangeEventHandler

        Public Event T_NkyShoyoCalcKojoRowDeleting As T_NkyShoyoCalcKojoRowChangeEventHandler

        Public Event T_NkyShoyoCalcKojoRowDeleted As T_NkyShoyoCalcKojoRowChangeEventHandler

        Public Overloads Sub AddT_NkyShoyoCalcKojoRow(ByVal row As T_NkyShoyoCalcKojoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddT_NkyShoyoCalcKojoRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pKanriID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuLayoutID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKoumokuDisplayName As String, ByVal pKoumokuSetteichi As Decimal, ByVal pKoumokuSetteichiKbn As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pKoumokuKeisanKbn As String, ByVal pKoumokuKeisanShiki As String, ByVal pKojoHasuShori As String, ByVal pTitlePrintKbn As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As T_NkyShoyoCalcKojoRow
            Dim rowT_NkyShoyoCalcKojoRow As T_NkyShoyoCalcKojoRow = CType(Me.NewRow(), T_NkyShoyoCalcKojoRow)
            rowT_NkyShoyoCalcKojoRow.ItemArray = New Object() {pJimushoID, pNaibuID, pTsuki, pKai, pKanriID, pKoyouKbnID, pKoumokuLayoutID, pKoumokuKbn, pKoumokuID, pKoumokuDisplayName, pKoumokuSetteichi, pKoumokuSetteichiKbn, pKoumokuZokuseiCode, pKoumokuKeisanKbn, pKoumokuKeisanShiki, pKojoHasuShori, pTitlePrintKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowT_NkyShoyoCalcKojoRow)
            Return rowT_NkyShoyoCalcKojoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyShoyoCalcKojoDataTable = CType(MyBase.Clone(), T_NkyShoyoCalcKojoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyShoyoCalcKojoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuLayoutID = MyBase.Columns("KoumokuLayoutID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuDisplayName = MyBase.Columns("KoumokuDisplayName")
            Me.columnKoumokuSetteichi = MyBase.Columns("KoumokuSetteichi")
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
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuLayoutID = New Global.System.Data.DataColumn("KoumokuLayoutID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuLayoutID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuDisplayName = New Global.System.Data.DataColumn("KoumokuDisplayName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuDisplayName)
            Me.columnKoumokuSetteichi = New Global.System.Data.DataColumn("KoumokuSetteichi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuSetteichi)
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

        Public Function NewT_NkyShoyoCalcKojoRow() As T_NkyShoyoCalcKojoRow
            Return CType(Me.NewRow(), T_NkyShoyoCalcKojoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyShoyoCalcKojoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyShoyoCalcKojoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyShoyoCalcKojoRowChanged(Me, New T_NkyShoyoCalcKojoRowChangeEvent(CType(e.Row, T_NkyShoyoCalcKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyShoyoCalcKojoRowChanging(Me, New T_NkyShoyoCalcKojoRowChangeEvent(CType(e.Row, T_NkyShoyoCalcKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyShoyoCalcKojoRowDeleted(Me, New T_NkyShoyoCalcKojoRowChangeEvent(CType(e.Row, T_NkyShoyoCalcKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyShoyoCalcKojoRowDeleting(Me, New T_NkyShoyoCalcKojoRowChangeEvent(CType(e.Row, T_NkyShoyoCalcKojoRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyShoyoCalcKojoRow(ByVal row As T_NkyShoyoCalcKojoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyShoyoCalcKojoRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyShoyoCalcKojo As T_NkyShoyoCalcKojoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyShoyoCalcKojo = CType(Me.Table, T_NkyShoyoCalcKojoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichiKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanShiki() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKojoHasuShori() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoHasuShori() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalcKojo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyShoyoCalcKojo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableT_NkyShoyoCalcKojo.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuLayoutIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuDisplayNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiKbnNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuSetteichiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanKbnNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKojoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKojoHasuShoriNull()
            Me(Me.tableT_NkyShoyoCalcKojo.KojoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableT_NkyShoyoCalcKojo.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyShoyoCalcKojo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyShoyoCalcKojo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyShoyoCalcKojoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyShoyoCalcKojoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyShoyoCalcKojoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyShoyoCalcKojoRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoMeisaiKintaiData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyKyuyoMeisaiKintai As T_NkyKyuyoMeisaiKintaiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyKyuyoMeisaiKintai() As T_NkyKyuyoMeisaiKintaiDataTable
        Get
            Return Me.tableT_NkyKyuyoMeisaiKintai
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoMeisaiKintaiData = CType(MyBase.Clone(), NkyKyuyoMeisaiKintaiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyKyuyoMeisaiKintai = CType(MyBase.Tables("T_NkyKyuyoMeisaiKintai"), T_NkyKyuyoMeisaiKintaiDataTable)
        If Me.tableT_NkyKyuyoMeisaiKintai IsNot Nothing Then
            Me.tableT_NkyKyuyoMeisaiKintai.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoMeisaiKintaiData"
        Me.tableT_NkyKyuyoMeisaiKintai = New T_NkyKyuyoMeisaiKintaiDataTable()
        MyBase.Tables.Add(Me.tableT_NkyKyuyoMeisaiKintai)
    End Sub

    Public Delegate Sub T_NkyKyuyoMeisaiKintaiRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyKyuyoMeisaiKintaiRowChangeEvent)

    Partial Public Class T_NkyKyuyoMeisaiKintaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyKyuyoMeisaiKintaiRow)

        Private columnKoumokuSetteichi As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuLayoutID As Global.System.Data.DataColumn

        Private columnKoumokuDisplayName As Global.System.Data.DataColumn

        Private columnKoumokuSetteichiKbn As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnKintaiInputKbn As Global.System.Data.DataColumn

        Private columnKagenKbn As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyKyuyoMeisaiKintai"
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

        Public ReadOnly Property KintaiInputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKintaiInputKbn
            End Get
        End Property

        Public ReadOnly Property KagenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKagenKbn
            End Get
        End Property

        Public ReadOnly Property TitlePrintKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitlePrintKbn
            End Get
        End Property

        Public ReadOnly Property KoumokuKeisanShikiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKeisanShiki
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyKyuyoMeisaiKintaiRow
            Get
                Return CType(Me.Rows(index), T_NkyKyuyoMeisaiKintaiRow)
            End Get
        End Property

        Public Event T_NkyKyuyoMeisaiKintaiRowChanging As T_NkyKyuyoMeisaiKintaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiKintaiRowChanged As T_NkyKyuyoMeisaiKintaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiKintaiRowDeleting As T_NkyKyuyoMeisaiKintaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiKintaiRowDeleted As T_NkyKyuyoMeisaiKintaiRowChangeEventHandler

        Public Overloads Sub AddT_NkyKyuyoMeisaiKintaiRow(ByVal row As T_NkyKyuyoMeisaiKintaiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddT_NkyKyuyoMeisaiKintaiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pTsuki As Integer, ByVal pKai As Integer, ByVal pKanriID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuLayoutID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKoumokuDisplayName As String, ByVal pKoumokuSetteichi As Decimal, ByVal pKoumokuSetteichiKbn As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pKintaiInputKbn As Integer, ByVal pKagenKbn As String, ByVal pTitlePrintKbn As String, ByVal pKoumokuKeisanShiki As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As T_NkyKyuyoMeisaiKintaiRow
            Dim rowT_NkyKyuyoMeisaiKintaiRow As T_NkyKyuyoMeisaiKintaiRow = CType(Me.NewRow(), T_NkyKyuyoMeisaiKintaiRow)
            rowT_NkyKyuyoMeisaiKintaiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pTsuki, pKai, pKanriID, pKoyouKbnID, pKoumokuLayoutID, pKoumokuKbn, pKoumokuID, pKoumokuDisplayName, pKoumokuSetteichi, pKoumokuSetteichiKbn, pKoumokuZokuseiCode, pKintaiInputKbn, pKagenKbn, pTitlePrintKbn, pKoumokuKeisanShiki, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowT_NkyKyuyoMeisaiKintaiRow)
            Return rowT_NkyKyuyoMeisaiKintaiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyKyuyoMeisaiKintaiDataTable = CType(MyBase.Clone(), T_NkyKyuyoMeisaiKintaiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyKyuyoMeisaiKintaiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKoumokuSetteichi = MyBase.Columns("KoumokuSetteichi")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuLayoutID = MyBase.Columns("KoumokuLayoutID")
            Me.columnKoumokuDisplayName = MyBase.Columns("KoumokuDisplayName")
            Me.columnKoumokuSetteichiKbn = MyBase.Columns("KoumokuSetteichiKbn")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnKintaiInputKbn = MyBase.Columns("KintaiInputKbn")
            Me.columnKagenKbn = MyBase.Columns("KagenKbn")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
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
            Me.columnKintaiInputKbn = New Global.System.Data.DataColumn("KintaiInputKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKintaiInputKbn)
            Me.columnKagenKbn = New Global.System.Data.DataColumn("KagenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKagenKbn)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewT_NkyKyuyoMeisaiKintaiRow() As T_NkyKyuyoMeisaiKintaiRow
            Return CType(Me.NewRow(), T_NkyKyuyoMeisaiKintaiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyKyuyoMeisaiKintaiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyKyuyoMeisaiKintaiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyKyuyoMeisaiKintaiRowChanged(Me, New T_NkyKyuyoMeisaiKintaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyKyuyoMeisaiKintaiRowChanging(Me, New T_NkyKyuyoMeisaiKintaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyKyuyoMeisaiKintaiRowDeleted(Me, New T_NkyKyuyoMeisaiKintaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyKyuyoMeisaiKintaiRowDeleting(Me, New T_NkyKyuyoMeisaiKintaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiKintaiRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyKyuyoMeisaiKintaiRow(ByVal row As T_NkyKyuyoMeisaiKintaiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiKintaiRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyKyuyoMeisaiKintai As T_NkyKyuyoMeisaiKintaiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyKyuyoMeisaiKintai = CType(Me.Table, T_NkyKyuyoMeisaiKintaiDataTable)
        End Sub

        Public Property NKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuSetteichiKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuSetteichiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKintaiInputKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KintaiInputKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKagenKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KagenKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanShiki() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisaiKintai' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyKyuyoMeisaiKintai' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName)
        End Function

        Public Sub SetTsukiNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName)
        End Function

        Public Sub SetKaiNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuLayoutIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuDisplayNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuSetteichiKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuSetteichiKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuSetteichiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKintaiInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName)
        End Function

        Public Sub SetKintaiInputKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KintaiInputKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKagenKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName)
        End Function

        Public Sub SetKagenKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KagenKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyKyuyoMeisaiKintai.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiKintaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyKyuyoMeisaiKintaiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyKyuyoMeisaiKintaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyKyuyoMeisaiKintaiRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShoyoKojoData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShoyoKojo As M_NkyShoyoKojoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShoyoKojo() As M_NkyShoyoKojoDataTable
        Get
            Return Me.tableM_NkyShoyoKojo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShoyoKojoData = CType(MyBase.Clone(), NkyShoyoKojoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShoyoKojo = CType(MyBase.Tables("M_NkyShoyoKojo"), M_NkyShoyoKojoDataTable)
        If Me.tableM_NkyShoyoKojo IsNot Nothing Then
            Me.tableM_NkyShoyoKojo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShoyoKojoData"
        Me.tableM_NkyShoyoKojo = New M_NkyShoyoKojoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShoyoKojo)
    End Sub

    Public Delegate Sub M_NkyShoyoKojoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoKojoRowChangeEvent)

    Partial Public Class M_NkyShoyoKojoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShoyoKojoRow)

        Private columnKoumokuName As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnKojoHasuShori As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuUseFlg As Global.System.Data.DataColumn

        Private columnKeisanShikiUseFlg As Global.System.Data.DataColumn

        Private columnKeisanLevel As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShoyoKojo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuName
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

        Public ReadOnly Property KoumokuZokuseiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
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

        Public ReadOnly Property KoumokuUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuUseFlg
            End Get
        End Property

        Public ReadOnly Property KeisanShikiUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanShikiUseFlg
            End Get
        End Property

        Public ReadOnly Property KeisanLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanLevel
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShoyoKojoRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoKojoRow)
            End Get
        End Property

        Public Event M_NkyShoyoKojoRowChanging As M_NkyShoyoKojoRowChangeEventHandler

        Public Event M_NkyShoyoKojoRowChanged As M_NkyShoyoKojoRowChangeEventHandler

        Public Event M_NkyShoyoKojoRowDeleting As M_NkyShoyoKojoRowChangeEventHandler

        Public Event M_NkyShoyoKojoRowDeleted As M_NkyShoyoKojoRowChangeEventHandler

        Public Overloads Sub AddM_NkyShoyoKojoRow(ByVal row As M_NkyShoyoKojoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShoyoKojoRow(ByVal pKoumokuName As String, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKoumokuZokuseiCode As String, ByVal pKojoHasuShori As String, ByVal pTitlePrintKbn As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuUseFlg As Boolean, ByVal pKeisanShikiUseFlg As Boolean, ByVal pKeisanLevel As Integer, ByVal pHyojiJunjo As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyShoyoKojoRow
            Dim rowM_NkyShoyoKojoRow As M_NkyShoyoKojoRow = CType(Me.NewRow(), M_NkyShoyoKojoRow)
            rowM_NkyShoyoKojoRow.ItemArray = New Object() {pKoumokuName, pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuID, pKoumokuZokuseiCode, pKojoHasuShori, pTitlePrintKbn, pStartYmd, pEndYmd, pKoumokuUseFlg, pKeisanShikiUseFlg, pKeisanLevel, pHyojiJunjo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyShoyoKojoRow)
            Return rowM_NkyShoyoKojoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShoyoKojoDataTable = CType(MyBase.Clone(), M_NkyShoyoKojoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShoyoKojoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKoumokuName = MyBase.Columns("KoumokuName")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnKojoHasuShori = MyBase.Columns("KojoHasuShori")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuUseFlg = MyBase.Columns("KoumokuUseFlg")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
            Me.columnKeisanLevel = MyBase.Columns("KeisanLevel")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnKoumokuName = New Global.System.Data.DataColumn("KoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuName)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuZokuseiCode = New Global.System.Data.DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnKojoHasuShori = New Global.System.Data.DataColumn("KojoHasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoHasuShori)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuUseFlg = New Global.System.Data.DataColumn("KoumokuUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuUseFlg)
            Me.columnKeisanShikiUseFlg = New Global.System.Data.DataColumn("KeisanShikiUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiUseFlg)
            Me.columnKeisanLevel = New Global.System.Data.DataColumn("KeisanLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanLevel)
            Me.columnHyojiJunjo = New Global.System.Data.DataColumn("HyojiJunjo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyShoyoKojoRow() As M_NkyShoyoKojoRow
            Return CType(Me.NewRow(), M_NkyShoyoKojoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShoyoKojoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShoyoKojoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShoyoKojoRowChanged(Me, New M_NkyShoyoKojoRowChangeEvent(CType(e.Row, M_NkyShoyoKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShoyoKojoRowChanging(Me, New M_NkyShoyoKojoRowChangeEvent(CType(e.Row, M_NkyShoyoKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShoyoKojoRowDeleted(Me, New M_NkyShoyoKojoRowChangeEvent(CType(e.Row, M_NkyShoyoKojoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShoyoKojoRowDeleting(Me, New M_NkyShoyoKojoRowChangeEvent(CType(e.Row, M_NkyShoyoKojoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShoyoKojoRow(ByVal row As M_NkyShoyoKojoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShoyoKojoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShoyoKojo As M_NkyShoyoKojoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShoyoKojo = CType(Me.Table, M_NkyShoyoKojoDataTable)
        End Sub

        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKojoHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoHasuShori() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanLevel() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanLevel() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoKojo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShoyoKojo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyShoyoKojo.KoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShoyoKojo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShoyoKojo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyShoyoKojo.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyShoyoKojo.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyShoyoKojo.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKojoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKojoHasuShoriNull()
            Me(Me.tableM_NkyShoyoKojo.KojoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableM_NkyShoyoKojo.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShoyoKojo.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShoyoKojo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyShoyoKojo.KoumokuUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyShoyoKojo.KeisanShikiUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName)
        End Function

        Public Sub SetKeisanLevelNull()
            Me(Me.tableM_NkyShoyoKojo.KeisanLevelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyShoyoKojo.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoKojo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoKojo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoKojo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShoyoKojoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShoyoKojoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShoyoKojoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoKojoRow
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

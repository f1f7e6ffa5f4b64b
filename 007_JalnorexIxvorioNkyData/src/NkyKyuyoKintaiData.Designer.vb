' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoKintaiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoKintai As M_NkyKyuyoKintaiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoKintai() As M_NkyKyuyoKintaiDataTable
        Get
            Return Me.tableM_NkyKyuyoKintai
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoKintaiData = CType(MyBase.Clone(), NkyKyuyoKintaiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoKintai = CType(MyBase.Tables("M_NkyKyuyoKintai"), M_NkyKyuyoKintaiDataTable)
        If Me.tableM_NkyKyuyoKintai IsNot Nothing Then
            Me.tableM_NkyKyuyoKintai.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoKintaiData"
        Me.tableM_NkyKyuyoKintai = New M_NkyKyuyoKintaiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoKintai)
    End Sub

    Public Delegate Sub M_NkyKyuyoKintaiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoKintaiRowChangeEvent)

    Partial Public Class M_NkyKyuyoKintaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoKintaiRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKoumokuName As Global.System.Data.DataColumn

        Private columnKoumokuUseFlg As Global.System.Data.DataColumn

        Private columnKintaiInputKbn As Global.System.Data.DataColumn

        Private columnKagenKbn As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnKeisanShikiUseFlg As Global.System.Data.DataColumn

        Private columnKeisanLevel As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoKintai"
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

        Public ReadOnly Property KoumokuZokuseiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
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

        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoKintaiRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoKintaiRow)
            End Get
        End Property

        Public Event M_NkyKyuyoKintaiRowChanging As M_NkyKyuyoKintaiRowChangeEventHandler

        Public Event M_NkyKyuyoKintaiRowChanged As M_NkyKyuyoKintaiRowChangeEventHandler

        Public Event M_NkyKyuyoKintaiRowDeleting As M_NkyKyuyoKintaiRowChangeEventHandler

        Public Event M_NkyKyuyoKintaiRowDeleted As M_NkyKyuyoKintaiRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoKintaiRow(ByVal row As M_NkyKyuyoKintaiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoKintaiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuZokuseiCode As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuID As Integer, ByVal pKoumokuName As String, ByVal pKoumokuUseFlg As Boolean, ByVal pKintaiInputKbn As Integer, ByVal pKagenKbn As String, ByVal pTitlePrintKbn As String, ByVal pKeisanShikiUseFlg As Boolean, ByVal pKeisanLevel As Integer, ByVal pHyojiJunjo As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoKintaiRow
            Dim rowM_NkyKyuyoKintaiRow As M_NkyKyuyoKintaiRow = CType(Me.NewRow(), M_NkyKyuyoKintaiRow)
            rowM_NkyKyuyoKintaiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuZokuseiCode, pStartYmd, pEndYmd, pKoumokuID, pKoumokuName, pKoumokuUseFlg, pKintaiInputKbn, pKagenKbn, pTitlePrintKbn, pKeisanShikiUseFlg, pKeisanLevel, pHyojiJunjo, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoKintaiRow)
            Return rowM_NkyKyuyoKintaiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoKintaiDataTable = CType(MyBase.Clone(), M_NkyKyuyoKintaiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoKintaiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuName = MyBase.Columns("KoumokuName")
            Me.columnKoumokuUseFlg = MyBase.Columns("KoumokuUseFlg")
            Me.columnKintaiInputKbn = MyBase.Columns("KintaiInputKbn")
            Me.columnKagenKbn = MyBase.Columns("KagenKbn")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
            Me.columnKeisanLevel = MyBase.Columns("KeisanLevel")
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
            Me.columnKoumokuZokuseiCode = New Global.System.Data.DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuName = New Global.System.Data.DataColumn("KoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuName)
            Me.columnKoumokuUseFlg = New Global.System.Data.DataColumn("KoumokuUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuUseFlg)
            Me.columnKintaiInputKbn = New Global.System.Data.DataColumn("KintaiInputKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKintaiInputKbn)
            Me.columnKagenKbn = New Global.System.Data.DataColumn("KagenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKagenKbn)
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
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

        Public Function NewM_NkyKyuyoKintaiRow() As M_NkyKyuyoKintaiRow
            Return CType(Me.NewRow(), M_NkyKyuyoKintaiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoKintaiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoKintaiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoKintaiRowChanged(Me, New M_NkyKyuyoKintaiRowChangeEvent(CType(e.Row, M_NkyKyuyoKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoKintaiRowChanging(Me, New M_NkyKyuyoKintaiRowChangeEvent(CType(e.Row, M_NkyKyuyoKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoKintaiRowDeleted(Me, New M_NkyKyuyoKintaiRowChangeEvent(CType(e.Row, M_NkyKyuyoKintaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoKintaiRowDeleting(Me, New M_NkyKyuyoKintaiRowChangeEvent(CType(e.Row, M_NkyKyuyoKintaiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoKintaiRow(ByVal row As M_NkyKyuyoKintaiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKintaiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoKintai As M_NkyKyuyoKintaiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoKintai = CType(Me.Table, M_NkyKyuyoKintaiDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKintaiInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KintaiInputKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKagenKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KagenKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanLevel() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanLevel() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKintai' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKintai' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoKintai.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoKintai.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKintai.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyKyuyoKintai.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoKintai.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoKintai.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKintai.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyKyuyoKintai.KoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyKyuyoKintai.KoumokuUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKintaiInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName)
        End Function

        Public Sub SetKintaiInputKbnNull()
            Me(Me.tableM_NkyKyuyoKintai.KintaiInputKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKagenKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName)
        End Function

        Public Sub SetKagenKbnNull()
            Me(Me.tableM_NkyKyuyoKintai.KagenKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableM_NkyKyuyoKintai.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyKyuyoKintai.KeisanShikiUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName)
        End Function

        Public Sub SetKeisanLevelNull()
            Me(Me.tableM_NkyKyuyoKintai.KeisanLevelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyKyuyoKintai.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoKintai.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoKintai.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoKintai.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKintaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoKintaiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoKintaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoKintaiRow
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

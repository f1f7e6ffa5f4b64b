' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoSonotaData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoSonota As M_NkyKyuyoSonotaDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoSonota() As M_NkyKyuyoSonotaDataTable
        Get
            Return Me.tableM_NkyKyuyoSonota
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoSonotaData = CType(MyBase.Clone(), NkyKyuyoSonotaData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoSonota = CType(MyBase.Tables("M_NkyKyuyoSonota"), M_NkyKyuyoSonotaDataTable)
        If Me.tableM_NkyKyuyoSonota IsNot Nothing Then
            Me.tableM_NkyKyuyoSonota.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoSonotaData"
        Me.tableM_NkyKyuyoSonota = New M_NkyKyuyoSonotaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoSonota)
    End Sub

    Public Delegate Sub M_NkyKyuyoSonotaRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoSonotaRowChangeEvent)

    Partial Public Class M_NkyKyuyoSonotaDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoSonotaRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuName As Global.System.Data.DataColumn

        Private columnKoumokuUseFlg As Global.System.Data.DataColumn

        Private columnKoumokuZokuseiCode As Global.System.Data.DataColumn

        Private columnTitlePrintKbn As Global.System.Data.DataColumn

        Private columnHyojiJunjo As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoSonota"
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

        Public ReadOnly Property TitlePrintKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitlePrintKbn
            End Get
        End Property

        Public ReadOnly Property HyojiJunjoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyojiJunjo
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoSonotaRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoSonotaRow)
            End Get
        End Property

        Public Event M_NkyKyuyoSonotaRowChanging As M_NkyKyuyoSonotaRowChangeEventHandler

        Public Event M_NkyKyuyoSonotaRowChanged As M_NkyKyuyoSonotaRowChangeEventHandler

        Public Event M_NkyKyuyoSonotaRowDeleting As M_NkyKyuyoSonotaRowChangeEventHandler

        Public Event M_NkyKyuyoSonotaRowDeleted As M_NkyKyuyoSonotaRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoSonotaRow(ByVal row As M_NkyKyuyoSonotaRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoSonotaRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuName As String, ByVal pKoumokuUseFlg As Boolean, ByVal pKoumokuZokuseiCode As String, ByVal pTitlePrintKbn As String, ByVal pHyojiJunjo As Integer, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pRowVersion As Byte()) As M_NkyKyuyoSonotaRow
            Dim rowM_NkyKyuyoSonotaRow As M_NkyKyuyoSonotaRow = CType(Me.NewRow(), M_NkyKyuyoSonotaRow)
            rowM_NkyKyuyoSonotaRow.ItemArray = New Object() {pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuID, pStartYmd, pEndYmd, pKoumokuName, pKoumokuUseFlg, pKoumokuZokuseiCode, pTitlePrintKbn, pHyojiJunjo, pLastUpdateUserID, pLastUpdateTime, pRowVersion}
            Me.Rows.Add(rowM_NkyKyuyoSonotaRow)
            Return rowM_NkyKyuyoSonotaRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoSonotaDataTable = CType(MyBase.Clone(), M_NkyKyuyoSonotaDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoSonotaDataTable()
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
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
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
            Me.columnTitlePrintKbn = New Global.System.Data.DataColumn("TitlePrintKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)
            Me.columnHyojiJunjo = New Global.System.Data.DataColumn("HyojiJunjo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyKyuyoSonotaRow() As M_NkyKyuyoSonotaRow
            Return CType(Me.NewRow(), M_NkyKyuyoSonotaRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoSonotaRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoSonotaRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoSonotaRowChanged(Me, New M_NkyKyuyoSonotaRowChangeEvent(CType(e.Row, M_NkyKyuyoSonotaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoSonotaRowChanging(Me, New M_NkyKyuyoSonotaRowChangeEvent(CType(e.Row, M_NkyKyuyoSonotaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoSonotaRowDeleted(Me, New M_NkyKyuyoSonotaRowChangeEvent(CType(e.Row, M_NkyKyuyoSonotaRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoSonotaRowDeleting(Me, New M_NkyKyuyoSonotaRowChangeEvent(CType(e.Row, M_NkyKyuyoSonotaRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoSonotaRow(ByVal row As M_NkyKyuyoSonotaRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoSonotaRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoSonota As M_NkyKyuyoSonotaDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoSonota = CType(Me.Table, M_NkyKyuyoSonotaDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuZokuseiCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitlePrintKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojiJunjo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoSonota' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoSonota' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoSonota.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoSonota.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoSonota.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoSonota.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoSonota.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoSonota.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyKyuyoSonota.KoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyKyuyoSonota.KoumokuUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyKyuyoSonota.KoumokuZokuseiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableM_NkyKyuyoSonota.TitlePrintKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyKyuyoSonota.HyojiJunjoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoSonota.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoSonota.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoSonota.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoSonotaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoSonotaRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoSonotaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoSonotaRow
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

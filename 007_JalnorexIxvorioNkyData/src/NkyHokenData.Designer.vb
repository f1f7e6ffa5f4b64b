' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyHokenData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyHoken As M_NkyHokenDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyHoken() As M_NkyHokenDataTable
        Get
            Return Me.tableM_NkyHoken
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyHokenData = CType(MyBase.Clone(), NkyHokenData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyHoken = CType(MyBase.Tables("M_NkyHoken"), M_NkyHokenDataTable)
        If Me.tableM_NkyHoken IsNot Nothing Then
            Me.tableM_NkyHoken.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyHokenData"
        Me.tableM_NkyHoken = New M_NkyHokenDataTable()
        MyBase.Tables.Add(Me.tableM_NkyHoken)
    End Sub

    Public Delegate Sub M_NkyHokenRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyHokenRowChangeEvent)

    Partial Public Class M_NkyHokenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyHokenRow)

        Private columnKenpoSeiriCode1 As Global.System.Data.DataColumn

        Private columnKenpoSeiriCode2 As Global.System.Data.DataColumn

        Private columnKenpoJimushoCode As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnJigyoshoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKenpoKbn As Global.System.Data.DataColumn

        Private columnRouhoKanyuKbn As Global.System.Data.DataColumn

        Private columnKenpoKanyuKbn As Global.System.Data.DataColumn

        Private columnKenpoHasuShori As Global.System.Data.DataColumn

        Private columnKaigoShiteiKbn As Global.System.Data.DataColumn

        Private columnKounenKanyuKbn As Global.System.Data.DataColumn

        Private columnKounenSeiriCode1 As Global.System.Data.DataColumn

        Private columnKounenSeiriCode2 As Global.System.Data.DataColumn

        Private columnKounenHasuShori As Global.System.Data.DataColumn

        Private columnKikinKanyuKbn As Global.System.Data.DataColumn

        Private columnKikinCode As Global.System.Data.DataColumn

        Private columnKikinJimushoCode As Global.System.Data.DataColumn

        Private columnKikinSetsuritsuYmd As Global.System.Data.DataColumn

        Private columnKikinHasuShori As Global.System.Data.DataColumn

        Private columnRouhoJimushoCode1 As Global.System.Data.DataColumn

        Private columnRouhoJimushoCode2 As Global.System.Data.DataColumn

        Private columnRouhoJimushoCode3 As Global.System.Data.DataColumn

        Private columnRouhoJigyoshoKbn As Global.System.Data.DataColumn

        Private columnRouhoHasuShori As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnChohyo As Global.System.Data.DataColumn

        Private columnHokenKbn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyHoken"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KenpoSeiriCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoSeiriCode1
            End Get
        End Property

        Public ReadOnly Property KenpoSeiriCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoSeiriCode2
            End Get
        End Property

        Public ReadOnly Property KenpoJimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoJimushoCode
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

        Public ReadOnly Property JigyoshoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoID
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

        Public ReadOnly Property KenpoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoKbn
            End Get
        End Property

        Public ReadOnly Property RouhoKanyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoKanyuKbn
            End Get
        End Property

        Public ReadOnly Property KenpoKanyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoKanyuKbn
            End Get
        End Property

        Public ReadOnly Property KenpoHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoHasuShori
            End Get
        End Property

        Public ReadOnly Property KaigoShiteiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoShiteiKbn
            End Get
        End Property

        Public ReadOnly Property KounenKanyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenKanyuKbn
            End Get
        End Property

        Public ReadOnly Property KounenSeiriCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenSeiriCode1
            End Get
        End Property

        Public ReadOnly Property KounenSeiriCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenSeiriCode2
            End Get
        End Property

        Public ReadOnly Property KounenHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenHasuShori
            End Get
        End Property

        Public ReadOnly Property KikinKanyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinKanyuKbn
            End Get
        End Property

        Public ReadOnly Property KikinCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinCode
            End Get
        End Property

        Public ReadOnly Property KikinJimushoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinJimushoCode
            End Get
        End Property

        Public ReadOnly Property KikinSetsuritsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinSetsuritsuYmd
            End Get
        End Property

        Public ReadOnly Property KikinHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikinHasuShori
            End Get
        End Property

        Public ReadOnly Property RouhoJimushoCode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoJimushoCode1
            End Get
        End Property

        Public ReadOnly Property RouhoJimushoCode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoJimushoCode2
            End Get
        End Property

        Public ReadOnly Property RouhoJimushoCode3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoJimushoCode3
            End Get
        End Property

        Public ReadOnly Property RouhoJigyoshoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoJigyoshoKbn
            End Get
        End Property

        Public ReadOnly Property RouhoHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRouhoHasuShori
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

        Public ReadOnly Property ChohyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChohyo
            End Get
        End Property

        Public ReadOnly Property HokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenKbn
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyHokenRow
            Get
                Return CType(Me.Rows(index), M_NkyHokenRow)
            End Get
        End Property

        Public Event M_NkyHokenRowChanging As M_NkyHokenRowChangeEventHandler

        Public Event M_NkyHokenRowChanged As M_NkyHokenRowChangeEventHandler

        Public Event M_NkyHokenRowDeleting As M_NkyHokenRowChangeEventHandler

        Public Event M_NkyHokenRowDeleted As M_NkyHokenRowChangeEventHandler

        Public Overloads Sub AddM_NkyHokenRow(ByVal row As M_NkyHokenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyHokenRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pJigyoshoID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKenpoKanyuKbn As Integer, ByVal pKenpoKbn As Integer, ByVal pKenpoJimushoCode As String, ByVal pKenpoSeiriCode1 As String, ByVal pKenpoSeiriCode2 As String, ByVal pKenpoHasuShori As Integer, ByVal pKaigoShiteiKbn As Integer, ByVal pKounenKanyuKbn As Integer, ByVal pKounenSeiriCode1 As String, ByVal pKounenSeiriCode2 As String, ByVal pKounenHasuShori As Integer, ByVal pKikinKanyuKbn As Integer, ByVal pKikinCode As String, ByVal pKikinJimushoCode As String, ByVal pKikinSetsuritsuYmd As Date, ByVal pKikinHasuShori As Integer, ByVal pRouhoKanyuKbn As Integer, ByVal pRouhoJimushoCode1 As String, ByVal pRouhoJimushoCode2 As String, ByVal pRouhoJimushoCode3 As String, ByVal pRouhoJigyoshoKbn As Integer, ByVal pRouhoHasuShori As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pChohyo As String, ByVal pHokenKbn As String) As M_NkyHokenRow
            Dim rowM_NkyHokenRow As M_NkyHokenRow = CType(Me.NewRow(), M_NkyHokenRow)
            rowM_NkyHokenRow.ItemArray = New Object() {pJimushoID, pNaibuID, pJigyoshoID, pStartYmd, pEndYmd, pKenpoKanyuKbn, pKenpoKbn, pKenpoJimushoCode, pKenpoSeiriCode1, pKenpoSeiriCode2, pKenpoHasuShori, pKaigoShiteiKbn, pKounenKanyuKbn, pKounenSeiriCode1, pKounenSeiriCode2, pKounenHasuShori, pKikinKanyuKbn, pKikinCode, pKikinJimushoCode, pKikinSetsuritsuYmd, pKikinHasuShori, pRouhoKanyuKbn, pRouhoJimushoCode1, pRouhoJimushoCode2, pRouhoJimushoCode3, pRouhoJigyoshoKbn, pRouhoHasuShori, pRowVersion, pLastUpdateUserID, pLastUpdateTime, pChohyo, pHokenKbn}
            Me.Rows.Add(rowM_NkyHokenRow)
            Return rowM_NkyHokenRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyHokenDataTable = CType(MyBase.Clone(), M_NkyHokenDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyHokenDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKenpoSeiriCode1 = MyBase.Columns("KenpoSeiriCode1")
            Me.columnKenpoSeiriCode2 = MyBase.Columns("KenpoSeiriCode2")
            Me.columnKenpoJimushoCode = MyBase.Columns("KenpoJimushoCode")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnJigyoshoID = MyBase.Columns("JigyoshoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKenpoKbn = MyBase.Columns("KenpoKbn")
            Me.columnRouhoKanyuKbn = MyBase.Columns("RouhoKanyuKbn")
            Me.columnKenpoKanyuKbn = MyBase.Columns("KenpoKanyuKbn")
            Me.columnKenpoHasuShori = MyBase.Columns("KenpoHasuShori")
            Me.columnKaigoShiteiKbn = MyBase.Columns("KaigoShiteiKbn")
            Me.columnKounenKanyuKbn = MyBase.Columns("KounenKanyuKbn")
            Me.columnKounenSeiriCode1 = MyBase.Columns("KounenSeiriCode1")
            Me.columnKounenSeiriCode2 = MyBase.Columns("KounenSeiriCode2")
            Me.columnKounenHasuShori = MyBase.Columns("KounenHasuShori")
            Me.columnKikinKanyuKbn = MyBase.Columns("KikinKanyuKbn")
            Me.columnKikinCode = MyBase.Columns("KikinCode")
            Me.columnKikinJimushoCode = MyBase.Columns("KikinJimushoCode")
            Me.columnKikinSetsuritsuYmd = MyBase.Columns("KikinSetsuritsuYmd")
            Me.columnKikinHasuShori = MyBase.Columns("KikinHasuShori")
            Me.columnRouhoJimushoCode1 = MyBase.Columns("RouhoJimushoCode1")
            Me.columnRouhoJimushoCode2 = MyBase.Columns("RouhoJimushoCode2")
            Me.columnRouhoJimushoCode3 = MyBase.Columns("RouhoJimushoCode3")
            Me.columnRouhoJigyoshoKbn = MyBase.Columns("RouhoJigyoshoKbn")
            Me.columnRouhoHasuShori = MyBase.Columns("RouhoHasuShori")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnChohyo = MyBase.Columns("Chohyo")
            Me.columnHokenKbn = MyBase.Columns("HokenKbn")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnJigyoshoID = New Global.System.Data.DataColumn("JigyoshoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKenpoKanyuKbn = New Global.System.Data.DataColumn("KenpoKanyuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoKanyuKbn)
            Me.columnKenpoKbn = New Global.System.Data.DataColumn("KenpoKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoKbn)
            Me.columnKenpoJimushoCode = New Global.System.Data.DataColumn("KenpoJimushoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoJimushoCode)
            Me.columnKenpoSeiriCode1 = New Global.System.Data.DataColumn("KenpoSeiriCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoSeiriCode1)
            Me.columnKenpoSeiriCode2 = New Global.System.Data.DataColumn("KenpoSeiriCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoSeiriCode2)
            Me.columnKenpoHasuShori = New Global.System.Data.DataColumn("KenpoHasuShori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoHasuShori)
            Me.columnKaigoShiteiKbn = New Global.System.Data.DataColumn("KaigoShiteiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoShiteiKbn)
            Me.columnKounenKanyuKbn = New Global.System.Data.DataColumn("KounenKanyuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenKanyuKbn)
            Me.columnKounenSeiriCode1 = New Global.System.Data.DataColumn("KounenSeiriCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenSeiriCode1)
            Me.columnKounenSeiriCode2 = New Global.System.Data.DataColumn("KounenSeiriCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenSeiriCode2)
            Me.columnKounenHasuShori = New Global.System.Data.DataColumn("KounenHasuShori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenHasuShori)
            Me.columnKikinKanyuKbn = New Global.System.Data.DataColumn("KikinKanyuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinKanyuKbn)
            Me.columnKikinCode = New Global.System.Data.DataColumn("KikinCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinCode)
            Me.columnKikinJimushoCode = New Global.System.Data.DataColumn("KikinJimushoCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinJimushoCode)
            Me.columnKikinSetsuritsuYmd = New Global.System.Data.DataColumn("KikinSetsuritsuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinSetsuritsuYmd)
            Me.columnKikinHasuShori = New Global.System.Data.DataColumn("KikinHasuShori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikinHasuShori)
            Me.columnRouhoKanyuKbn = New Global.System.Data.DataColumn("RouhoKanyuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoKanyuKbn)
            Me.columnRouhoJimushoCode1 = New Global.System.Data.DataColumn("RouhoJimushoCode1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoJimushoCode1)
            Me.columnRouhoJimushoCode2 = New Global.System.Data.DataColumn("RouhoJimushoCode2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoJimushoCode2)
            Me.columnRouhoJimushoCode3 = New Global.System.Data.DataColumn("RouhoJimushoCode3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoJimushoCode3)
            Me.columnRouhoJigyoshoKbn = New Global.System.Data.DataColumn("RouhoJigyoshoKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoJigyoshoKbn)
            Me.columnRouhoHasuShori = New Global.System.Data.DataColumn("RouhoHasuShori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRouhoHasuShori)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnChohyo = New Global.System.Data.DataColumn("Chohyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChohyo)
            Me.columnHokenKbn = New Global.System.Data.DataColumn("HokenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenKbn)
        End Sub

        Public Function NewM_NkyHokenRow() As M_NkyHokenRow
            Return CType(Me.NewRow(), M_NkyHokenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyHokenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyHokenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyHokenRowChanged(Me, New M_NkyHokenRowChangeEvent(CType(e.Row, M_NkyHokenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyHokenRowChanging(Me, New M_NkyHokenRowChangeEvent(CType(e.Row, M_NkyHokenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyHokenRowDeleted(Me, New M_NkyHokenRowChangeEvent(CType(e.Row, M_NkyHokenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyHokenRowDeleting(Me, New M_NkyHokenRowChangeEvent(CType(e.Row, M_NkyHokenRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyHokenRow(ByVal row As M_NkyHokenRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyHokenRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyHoken As M_NkyHokenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyHoken = CType(Me.Table, M_NkyHokenDataTable)
        End Sub

        Public Property NKenpoSeiriCode1() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property KenpoSeiriCode1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoSeiriCode2() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property KenpoSeiriCode2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoJimushoCode() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoJimushoCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJigyoshoID() As Object
            Get
                Return Me(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyHoken.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyHoken.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoKanyuKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property RouhoKanyuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoKanyuKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoKanyuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoHasuShori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKaigoShiteiKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KaigoShiteiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKounenKanyuKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounenKanyuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKounenSeiriCode1() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property KounenSeiriCode1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKounenSeiriCode2() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property KounenSeiriCode2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKounenHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounenHasuShori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinKanyuKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinKanyuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinCode() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinJimushoCode() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinJimushoCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinSetsuritsuYmd() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinSetsuritsuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHoken' にある列 'KikinSetsuritsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKikinHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property KikinHasuShori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoJimushoCode1() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property RouhoJimushoCode1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoJimushoCode2() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property RouhoJimushoCode2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoJimushoCode3() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName) = value
            End Set
        End Property

        Public Property RouhoJimushoCode3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoJigyoshoKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property RouhoJigyoshoKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRouhoHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property RouhoHasuShori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyHoken.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHoken.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHoken' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyHoken.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHoken' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NChohyo() As Object
            Get
                Return Me(Me.tableM_NkyHoken.ChohyoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.ChohyoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Chohyo() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.ChohyoColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.ChohyoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHokenKbn() As Object
            Get
                Return Me(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKenpoSeiriCode1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName)
        End Function

        Public Sub SetKenpoSeiriCode1Null()
            Me(Me.tableM_NkyHoken.KenpoSeiriCode1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoSeiriCode2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName)
        End Function

        Public Sub SetKenpoSeiriCode2Null()
            Me(Me.tableM_NkyHoken.KenpoSeiriCode2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoJimushoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName)
        End Function

        Public Sub SetKenpoJimushoCodeNull()
            Me(Me.tableM_NkyHoken.KenpoJimushoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyHoken.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyHoken.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoIDNull()
            Me(Me.tableM_NkyHoken.JigyoshoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyHoken.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyHoken.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName)
        End Function

        Public Sub SetKenpoKbnNull()
            Me(Me.tableM_NkyHoken.KenpoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoKanyuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName)
        End Function

        Public Sub SetRouhoKanyuKbnNull()
            Me(Me.tableM_NkyHoken.RouhoKanyuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoKanyuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName)
        End Function

        Public Sub SetKenpoKanyuKbnNull()
            Me(Me.tableM_NkyHoken.KenpoKanyuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKenpoHasuShoriNull()
            Me(Me.tableM_NkyHoken.KenpoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKaigoShiteiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName)
        End Function

        Public Sub SetKaigoShiteiKbnNull()
            Me(Me.tableM_NkyHoken.KaigoShiteiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenKanyuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName)
        End Function

        Public Sub SetKounenKanyuKbnNull()
            Me(Me.tableM_NkyHoken.KounenKanyuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenSeiriCode1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName)
        End Function

        Public Sub SetKounenSeiriCode1Null()
            Me(Me.tableM_NkyHoken.KounenSeiriCode1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenSeiriCode2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName)
        End Function

        Public Sub SetKounenSeiriCode2Null()
            Me(Me.tableM_NkyHoken.KounenSeiriCode2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKounenHasuShoriNull()
            Me(Me.tableM_NkyHoken.KounenHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinKanyuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName)
        End Function

        Public Sub SetKikinKanyuKbnNull()
            Me(Me.tableM_NkyHoken.KikinKanyuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName)
        End Function

        Public Sub SetKikinCodeNull()
            Me(Me.tableM_NkyHoken.KikinCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinJimushoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName)
        End Function

        Public Sub SetKikinJimushoCodeNull()
            Me(Me.tableM_NkyHoken.KikinJimushoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinSetsuritsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName)
        End Function

        Public Sub SetKikinSetsuritsuYmdNull()
            Me(Me.tableM_NkyHoken.KikinSetsuritsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKikinHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetKikinHasuShoriNull()
            Me(Me.tableM_NkyHoken.KikinHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoJimushoCode1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName)
        End Function

        Public Sub SetRouhoJimushoCode1Null()
            Me(Me.tableM_NkyHoken.RouhoJimushoCode1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoJimushoCode2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName)
        End Function

        Public Sub SetRouhoJimushoCode2Null()
            Me(Me.tableM_NkyHoken.RouhoJimushoCode2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoJimushoCode3Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName)
        End Function

        Public Sub SetRouhoJimushoCode3Null()
            Me(Me.tableM_NkyHoken.RouhoJimushoCode3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoJigyoshoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName)
        End Function

        Public Sub SetRouhoJigyoshoKbnNull()
            Me(Me.tableM_NkyHoken.RouhoJigyoshoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRouhoHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetRouhoHasuShoriNull()
            Me(Me.tableM_NkyHoken.RouhoHasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyHoken.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyHoken.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyHoken.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChohyoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.ChohyoColumn.ColumnName)
        End Function

        Public Sub SetChohyoNull()
            Me(Me.tableM_NkyHoken.ChohyoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHokenKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName)
        End Function

        Public Sub SetHokenKbnNull()
            Me(Me.tableM_NkyHoken.HokenKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyHokenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyHokenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyHokenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyHokenRow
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

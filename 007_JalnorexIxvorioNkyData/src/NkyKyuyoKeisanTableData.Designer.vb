' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoKeisanTableData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoKeisanTable As M_NkyKyuyoKeisanTableDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoKeisanTable() As M_NkyKyuyoKeisanTableDataTable
        Get
            Return Me.tableM_NkyKyuyoKeisanTable
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoKeisanTableData = CType(MyBase.Clone(), NkyKyuyoKeisanTableData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoKeisanTable = CType(MyBase.Tables("M_NkyKyuyoKeisanTable"), M_NkyKyuyoKeisanTableDataTable)
        If Me.tableM_NkyKyuyoKeisanTable IsNot Nothing Then
            Me.tableM_NkyKyuyoKeisanTable.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoKeisanTableData"
        Me.tableM_NkyKyuyoKeisanTable = New M_NkyKyuyoKeisanTableDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoKeisanTable)
    End Sub

    Public Delegate Sub M_NkyKyuyoKeisanTableRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoKeisanTableRowChangeEvent)

    Partial Public Class M_NkyKyuyoKeisanTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoKeisanTableRow)

        Private columnKisoKoumokuKbn As Global.System.Data.DataColumn

        Private columnKisoKoumokuID As Global.System.Data.DataColumn

        Private columnRankKagen As Global.System.Data.DataColumn

        Private columnRankJyogen As Global.System.Data.DataColumn

        Private columnParameterEnzanshiKbn As Global.System.Data.DataColumn

        Private columnParameterKbn As Global.System.Data.DataColumn

        Private columnParameterKoteichi As Global.System.Data.DataColumn

        Private columnParameterKoumokuKbn As Global.System.Data.DataColumn

        Private columnParameterKoumokuID As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnRankID As Global.System.Data.DataColumn

        Private columnKeisanShikiID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoKeisanTable"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KisoKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisoKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KisoKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisoKoumokuID
            End Get
        End Property

        Public ReadOnly Property RankKagenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRankKagen
            End Get
        End Property

        Public ReadOnly Property RankJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRankJyogen
            End Get
        End Property

        Public ReadOnly Property ParameterEnzanshiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameterEnzanshiKbn
            End Get
        End Property

        Public ReadOnly Property ParameterKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameterKbn
            End Get
        End Property

        Public ReadOnly Property ParameterKoteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameterKoteichi
            End Get
        End Property

        Public ReadOnly Property ParameterKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameterKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property ParameterKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParameterKoumokuID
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

        Public ReadOnly Property RankIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRankID
            End Get
        End Property

        Public ReadOnly Property KeisanShikiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanShikiID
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoKeisanTableRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoKeisanTableRow)
            End Get
        End Property

        Public Event M_NkyKyuyoKeisanTableRowChanging As M_NkyKyuyoKeisanTableRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanTableRowChanged As M_NkyKyuyoKeisanTableRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanTableRowDeleting As M_NkyKyuyoKeisanTableRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanTableRowDeleted As M_NkyKyuyoKeisanTableRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoKeisanTableRow(ByVal row As M_NkyKyuyoKeisanTableRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoKeisanTableRow(ByVal pKisoKoumokuKbn As Integer, ByVal pKisoKoumokuID As Integer, ByVal pRankKagen As Decimal, ByVal pRankJyogen As Decimal, ByVal pParameterEnzanshiKbn As String, ByVal pParameterKbn As String, ByVal pParameterKoteichi As Decimal, ByVal pParameterKoumokuKbn As String, ByVal pParameterKoumokuID As Integer, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pRankID As Integer, ByVal pKeisanShikiID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pRowVersion As Byte()) As M_NkyKyuyoKeisanTableRow
            Dim rowM_NkyKyuyoKeisanTableRow As M_NkyKyuyoKeisanTableRow = CType(Me.NewRow(), M_NkyKyuyoKeisanTableRow)
            rowM_NkyKyuyoKeisanTableRow.ItemArray = New Object() {pKisoKoumokuKbn, pKisoKoumokuID, pRankKagen, pRankJyogen, pParameterEnzanshiKbn, pParameterKbn, pParameterKoteichi, pParameterKoumokuKbn, pParameterKoumokuID, pLastUpdateUserID, pLastUpdateTime, pJimushoID, pNaibuID, pKoyouKbnID, pKoumokuKbn, pKoumokuID, pRankID, pKeisanShikiID, pStartYmd, pEndYmd, pRowVersion}
            Me.Rows.Add(rowM_NkyKyuyoKeisanTableRow)
            Return rowM_NkyKyuyoKeisanTableRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoKeisanTableDataTable = CType(MyBase.Clone(), M_NkyKyuyoKeisanTableDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoKeisanTableDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKisoKoumokuKbn = MyBase.Columns("KisoKoumokuKbn")
            Me.columnKisoKoumokuID = MyBase.Columns("KisoKoumokuID")
            Me.columnRankKagen = MyBase.Columns("RankKagen")
            Me.columnRankJyogen = MyBase.Columns("RankJyogen")
            Me.columnParameterEnzanshiKbn = MyBase.Columns("ParameterEnzanshiKbn")
            Me.columnParameterKbn = MyBase.Columns("ParameterKbn")
            Me.columnParameterKoteichi = MyBase.Columns("ParameterKoteichi")
            Me.columnParameterKoumokuKbn = MyBase.Columns("ParameterKoumokuKbn")
            Me.columnParameterKoumokuID = MyBase.Columns("ParameterKoumokuID")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnRankID = MyBase.Columns("RankID")
            Me.columnKeisanShikiID = MyBase.Columns("KeisanShikiID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnKisoKoumokuKbn = New Global.System.Data.DataColumn("KisoKoumokuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisoKoumokuKbn)
            Me.columnKisoKoumokuID = New Global.System.Data.DataColumn("KisoKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisoKoumokuID)
            Me.columnRankKagen = New Global.System.Data.DataColumn("RankKagen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRankKagen)
            Me.columnRankJyogen = New Global.System.Data.DataColumn("RankJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRankJyogen)
            Me.columnParameterEnzanshiKbn = New Global.System.Data.DataColumn("ParameterEnzanshiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameterEnzanshiKbn)
            Me.columnParameterKbn = New Global.System.Data.DataColumn("ParameterKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameterKbn)
            Me.columnParameterKoteichi = New Global.System.Data.DataColumn("ParameterKoteichi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameterKoteichi)
            Me.columnParameterKoumokuKbn = New Global.System.Data.DataColumn("ParameterKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameterKoumokuKbn)
            Me.columnParameterKoumokuID = New Global.System.Data.DataColumn("ParameterKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParameterKoumokuID)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnRankID = New Global.System.Data.DataColumn("RankID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRankID)
            Me.columnKeisanShikiID = New Global.System.Data.DataColumn("KeisanShikiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyKyuyoKeisanTableRow() As M_NkyKyuyoKeisanTableRow
            Return CType(Me.NewRow(), M_NkyKyuyoKeisanTableRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoKeisanTableRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoKeisanTableRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoKeisanTableRowChanged(Me, New M_NkyKyuyoKeisanTableRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanTableRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoKeisanTableRowChanging(Me, New M_NkyKyuyoKeisanTableRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanTableRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoKeisanTableRowDeleted(Me, New M_NkyKyuyoKeisanTableRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanTableRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoKeisanTableRowDeleting(Me, New M_NkyKyuyoKeisanTableRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanTableRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoKeisanTableRow(ByVal row As M_NkyKyuyoKeisanTableRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKeisanTableRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoKeisanTable As M_NkyKyuyoKeisanTableDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoKeisanTable = CType(Me.Table, M_NkyKyuyoKeisanTableDataTable)
        End Sub

        Public Property NKisoKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisoKoumokuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisoKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisoKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRankKagen() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property RankKagen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRankJyogen() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property RankJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterEnzanshiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterEnzanshiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoteichi() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKeisanTable' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRankID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property RankID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKeisanTable' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsKisoKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKisoKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisoKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKisoKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KisoKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRankKagenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName)
        End Function

        Public Sub SetRankKagenNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.RankKagenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRankJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName)
        End Function

        Public Sub SetRankJyogenNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.RankJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterEnzanshiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterEnzanshiKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.ParameterEnzanshiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoteichiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName)
        End Function

        Public Sub SetParameterKoteichiNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.ParameterKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRankIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName)
        End Function

        Public Sub SetRankIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.RankIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiIDNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.KeisanShikiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoKeisanTable.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKeisanTableRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoKeisanTableRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoKeisanTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoKeisanTableRow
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

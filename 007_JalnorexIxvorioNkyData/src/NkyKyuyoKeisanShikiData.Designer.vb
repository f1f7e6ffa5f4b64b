' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoKeisanShikiData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoKeisanShiki As M_NkyKyuyoKeisanShikiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoKeisanShiki() As M_NkyKyuyoKeisanShikiDataTable
        Get
            Return Me.tableM_NkyKyuyoKeisanShiki
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoKeisanShikiData = CType(MyBase.Clone(), NkyKyuyoKeisanShikiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoKeisanShiki = CType(MyBase.Tables("M_NkyKyuyoKeisanShiki"), M_NkyKyuyoKeisanShikiDataTable)
        If Me.tableM_NkyKyuyoKeisanShiki IsNot Nothing Then
            Me.tableM_NkyKyuyoKeisanShiki.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoKeisanShikiData"
        Me.tableM_NkyKyuyoKeisanShiki = New M_NkyKyuyoKeisanShikiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoKeisanShiki)
    End Sub

    Public Delegate Sub M_NkyKyuyoKeisanShikiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoKeisanShikiRowChangeEvent)

    Partial Public Class M_NkyKyuyoKeisanShikiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoKeisanShikiRow)

        Private columnParameterEnzanshiKbn As Global.System.Data.DataColumn

        Private columnParameterKbn As Global.System.Data.DataColumn

        Private columnParameterKoteichi As Global.System.Data.DataColumn

        Private columnParameterKoumokuKbn As Global.System.Data.DataColumn

        Private columnParameterKoumokuID As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnKeisanShikiID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnKeisanShikiUseFlg As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoKeisanShiki"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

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

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Public ReadOnly Property KeisanShikiUseFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisanShikiUseFlg
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoKeisanShikiRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoKeisanShikiRow)
            End Get
        End Property

        Public Event M_NkyKyuyoKeisanShikiRowChanging As M_NkyKyuyoKeisanShikiRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanShikiRowChanged As M_NkyKyuyoKeisanShikiRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanShikiRowDeleting As M_NkyKyuyoKeisanShikiRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanShikiRowDeleted As M_NkyKyuyoKeisanShikiRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoKeisanShikiRow(ByVal row As M_NkyKyuyoKeisanShikiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoKeisanShikiRow(ByVal pParameterEnzanshiKbn As String, ByVal pParameterKbn As String, ByVal pParameterKoteichi As Decimal, ByVal pParameterKoumokuKbn As String, ByVal pParameterKoumokuID As Integer, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKeisanShikiID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoyouKbnID As Integer, ByVal pRowVersion As Byte(), ByVal pKeisanShikiUseFlg As Boolean) As M_NkyKyuyoKeisanShikiRow
            Dim rowM_NkyKyuyoKeisanShikiRow As M_NkyKyuyoKeisanShikiRow = CType(Me.NewRow(), M_NkyKyuyoKeisanShikiRow)
            rowM_NkyKyuyoKeisanShikiRow.ItemArray = New Object() {pParameterEnzanshiKbn, pParameterKbn, pParameterKoteichi, pParameterKoumokuKbn, pParameterKoumokuID, pLastUpdateUserID, pLastUpdateTime, pJimushoID, pNaibuID, pKoumokuKbn, pKoumokuID, pKeisanShikiID, pStartYmd, pEndYmd, pKoyouKbnID, pRowVersion, pKeisanShikiUseFlg}
            Me.Rows.Add(rowM_NkyKyuyoKeisanShikiRow)
            Return rowM_NkyKyuyoKeisanShikiRow
        End Function

        Public Function FindByJimushoIDNaibuIDKoyouKbnIDKoumokuKbnKoumokuIDKeisanShikiIDStartYmd(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKoyouKbnID As Integer, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pKeisanShikiID As Integer, ByVal pStartYmd As String) As M_NkyKyuyoKeisanShikiRow
            For Each row As M_NkyKyuyoKeisanShikiRow In Me.Rows
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKoyouKbnID), CType(pKoyouKbnID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKoumokuKbn), CType(pKoumokuKbn, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKoumokuID), CType(pKoumokuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKeisanShikiID), CType(pKeisanShikiID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnStartYmd), CType(pStartYmd, Object)) Then
                    Return row
                End If
            Next
            Return Nothing
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoKeisanShikiDataTable = CType(MyBase.Clone(), M_NkyKyuyoKeisanShikiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoKeisanShikiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnParameterEnzanshiKbn = MyBase.Columns("ParameterEnzanshiKbn")
            Me.columnParameterKbn = MyBase.Columns("ParameterKbn")
            Me.columnParameterKoteichi = MyBase.Columns("ParameterKoteichi")
            Me.columnParameterKoumokuKbn = MyBase.Columns("ParameterKoumokuKbn")
            Me.columnParameterKoumokuID = MyBase.Columns("ParameterKoumokuID")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKeisanShikiID = MyBase.Columns("KeisanShikiID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
        End Sub

        Private Sub InitClass()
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
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKeisanShikiID = New Global.System.Data.DataColumn("KeisanShikiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnKeisanShikiUseFlg = New Global.System.Data.DataColumn("KeisanShikiUseFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiUseFlg)
        End Sub

        Public Function NewM_NkyKyuyoKeisanShikiRow() As M_NkyKyuyoKeisanShikiRow
            Return CType(Me.NewRow(), M_NkyKyuyoKeisanShikiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoKeisanShikiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoKeisanShikiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoKeisanShikiRowChanged(Me, New M_NkyKyuyoKeisanShikiRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanShikiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoKeisanShikiRowChanging(Me, New M_NkyKyuyoKeisanShikiRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanShikiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoKeisanShikiRowDeleted(Me, New M_NkyKyuyoKeisanShikiRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanShikiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoKeisanShikiRowDeleting(Me, New M_NkyKyuyoKeisanShikiRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanShikiRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoKeisanShikiRow(ByVal row As M_NkyKyuyoKeisanShikiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKeisanShikiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoKeisanShiki As M_NkyKyuyoKeisanShikiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoKeisanShiki = CType(Me.Table, M_NkyKyuyoKeisanShikiDataTable)
        End Sub

        Public Property NParameterEnzanshiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterEnzanshiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoteichi() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoteichi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NParameterKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ParameterKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKeisanShiki' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoKeisanShiki' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsParameterEnzanshiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterEnzanshiKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterEnzanshiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoteichiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName)
        End Function

        Public Sub SetParameterKoteichiNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.ParameterKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyKyuyoKeisanShiki.KeisanShikiUseFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoKeisanShikiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoKeisanShikiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoKeisanShikiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoKeisanShikiRow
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

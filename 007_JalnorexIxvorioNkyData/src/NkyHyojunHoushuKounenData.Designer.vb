' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyHyojunHoushuKounenData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyHyojunHoushuKounen As M_NkyHyojunHoushuKounenDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyHyojunHoushuKounen() As M_NkyHyojunHoushuKounenDataTable
        Get
            Return Me.tableM_NkyHyojunHoushuKounen
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyHyojunHoushuKounenData = CType(MyBase.Clone(), NkyHyojunHoushuKounenData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyHyojunHoushuKounen = CType(MyBase.Tables("M_NkyHyojunHoushuKounen"), M_NkyHyojunHoushuKounenDataTable)
        If Me.tableM_NkyHyojunHoushuKounen IsNot Nothing Then
            Me.tableM_NkyHyojunHoushuKounen.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyHyojunHoushuKounenData"
        Me.tableM_NkyHyojunHoushuKounen = New M_NkyHyojunHoushuKounenDataTable()
        MyBase.Tables.Add(Me.tableM_NkyHyojunHoushuKounen)
    End Sub

    Public Delegate Sub M_NkyHyojunHoushuKounenRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyHyojunHoushuKounenRowChangeEvent)

    Partial Public Class M_NkyHyojunHoushuKounenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyHyojunHoushuKounenRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKounenToukyu As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnHoushuKagen As Global.System.Data.DataColumn

        Private columnHoushuJyogen As Global.System.Data.DataColumn

        Private columnHyojunHoushu As Global.System.Data.DataColumn

        Private columnToukyuKyokaiKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyHyojunHoushuKounen"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KounenToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenToukyu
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

        Public ReadOnly Property HoushuKagenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoushuKagen
            End Get
        End Property

        Public ReadOnly Property HoushuJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoushuJyogen
            End Get
        End Property

        Public ReadOnly Property HyojunHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHyojunHoushu
            End Get
        End Property

        Public ReadOnly Property ToukyuKyokaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnToukyuKyokaiKbn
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyHyojunHoushuKounenRow
            Get
                Return CType(Me.Rows(index), M_NkyHyojunHoushuKounenRow)
            End Get
        End Property

        Public Event M_NkyHyojunHoushuKounenRowChanging As M_NkyHyojunHoushuKounenRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKounenRowChanged As M_NkyHyojunHoushuKounenRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKounenRowDeleting As M_NkyHyojunHoushuKounenRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKounenRowDeleted As M_NkyHyojunHoushuKounenRowChangeEventHandler

        Public Overloads Sub AddM_NkyHyojunHoushuKounenRow(ByVal row As M_NkyHyojunHoushuKounenRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyHyojunHoushuKounenRow(ByVal pJimushoID As String, ByVal pKounenToukyu As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pHoushuKagen As Decimal, ByVal pHoushuJyogen As Decimal, ByVal pHyojunHoushu As Decimal, ByVal pToukyuKyokaiKbn As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyHyojunHoushuKounenRow
            Dim rowM_NkyHyojunHoushuKounenRow As M_NkyHyojunHoushuKounenRow = CType(Me.NewRow(), M_NkyHyojunHoushuKounenRow)
            rowM_NkyHyojunHoushuKounenRow.ItemArray = New Object() {pJimushoID, pKounenToukyu, pStartYmd, pEndYmd, pHoushuKagen, pHoushuJyogen, pHyojunHoushu, pToukyuKyokaiKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyHyojunHoushuKounenRow)
            Return rowM_NkyHyojunHoushuKounenRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyHyojunHoushuKounenDataTable = CType(MyBase.Clone(), M_NkyHyojunHoushuKounenDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyHyojunHoushuKounenDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKounenToukyu = MyBase.Columns("KounenToukyu")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnHoushuKagen = MyBase.Columns("HoushuKagen")
            Me.columnHoushuJyogen = MyBase.Columns("HoushuJyogen")
            Me.columnHyojunHoushu = MyBase.Columns("HyojunHoushu")
            Me.columnToukyuKyokaiKbn = MyBase.Columns("ToukyuKyokaiKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKounenToukyu = New Global.System.Data.DataColumn("KounenToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenToukyu)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnHoushuKagen = New Global.System.Data.DataColumn("HoushuKagen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuKagen)
            Me.columnHoushuJyogen = New Global.System.Data.DataColumn("HoushuJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuJyogen)
            Me.columnHyojunHoushu = New Global.System.Data.DataColumn("HyojunHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojunHoushu)
            Me.columnToukyuKyokaiKbn = New Global.System.Data.DataColumn("ToukyuKyokaiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnToukyuKyokaiKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyHyojunHoushuKounenRow() As M_NkyHyojunHoushuKounenRow
            Return CType(Me.NewRow(), M_NkyHyojunHoushuKounenRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyHyojunHoushuKounenRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyHyojunHoushuKounenRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyHyojunHoushuKounenRowChanged(Me, New M_NkyHyojunHoushuKounenRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKounenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyHyojunHoushuKounenRowChanging(Me, New M_NkyHyojunHoushuKounenRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKounenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyHyojunHoushuKounenRowDeleted(Me, New M_NkyHyojunHoushuKounenRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKounenRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyHyojunHoushuKounenRowDeleting(Me, New M_NkyHyojunHoushuKounenRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKounenRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyHyojunHoushuKounenRow(ByVal row As M_NkyHyojunHoushuKounenRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyHyojunHoushuKounenRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyHyojunHoushuKounen As M_NkyHyojunHoushuKounenDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyHyojunHoushuKounen = CType(Me.Table, M_NkyHyojunHoushuKounenDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKounenToukyu() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounenToukyu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuKagen() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuKagen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuJyogen() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojunHoushu() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojunHoushu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NToukyuKyokaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ToukyuKyokaiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHyojunHoushuKounen' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHyojunHoushuKounen' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounenToukyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName)
        End Function

        Public Sub SetKounenToukyuNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.KounenToukyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuKagenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName)
        End Function

        Public Sub SetHoushuKagenNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.HoushuKagenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName)
        End Function

        Public Sub SetHoushuJyogenNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.HoushuJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojunHoushuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName)
        End Function

        Public Sub SetHyojunHoushuNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.HyojunHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsToukyuKyokaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName)
        End Function

        Public Sub SetToukyuKyokaiKbnNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.ToukyuKyokaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyHyojunHoushuKounen.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyHyojunHoushuKounenRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyHyojunHoushuKounenRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyHyojunHoushuKounenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyHyojunHoushuKounenRow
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

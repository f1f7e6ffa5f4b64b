' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyHyojunHoushuKenpoData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyHyojunHoushuKenpo As M_NkyHyojunHoushuKenpoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyHyojunHoushuKenpo() As M_NkyHyojunHoushuKenpoDataTable
        Get
            Return Me.tableM_NkyHyojunHoushuKenpo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyHyojunHoushuKenpoData = CType(MyBase.Clone(), NkyHyojunHoushuKenpoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyHyojunHoushuKenpo = CType(MyBase.Tables("M_NkyHyojunHoushuKenpo"), M_NkyHyojunHoushuKenpoDataTable)
        If Me.tableM_NkyHyojunHoushuKenpo IsNot Nothing Then
            Me.tableM_NkyHyojunHoushuKenpo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyHyojunHoushuKenpoData"
        Me.tableM_NkyHyojunHoushuKenpo = New M_NkyHyojunHoushuKenpoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyHyojunHoushuKenpo)
    End Sub

    Public Delegate Sub M_NkyHyojunHoushuKenpoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyHyojunHoushuKenpoRowChangeEvent)

    Partial Public Class M_NkyHyojunHoushuKenpoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyHyojunHoushuKenpoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKenpoToukyu As Global.System.Data.DataColumn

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
            Me.TableName = "M_NkyHyojunHoushuKenpo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KenpoToukyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoToukyu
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyHyojunHoushuKenpoRow
            Get
                Return CType(Me.Rows(index), M_NkyHyojunHoushuKenpoRow)
            End Get
        End Property

        Public Event M_NkyHyojunHoushuKenpoRowChanging As M_NkyHyojunHoushuKenpoRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKenpoRowChanged As M_NkyHyojunHoushuKenpoRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKenpoRowDeleting As M_NkyHyojunHoushuKenpoRowChangeEventHandler

        Public Event M_NkyHyojunHoushuKenpoRowDeleted As M_NkyHyojunHoushuKenpoRowChangeEventHandler

        Public Overloads Sub AddM_NkyHyojunHoushuKenpoRow(ByVal row As M_NkyHyojunHoushuKenpoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyHyojunHoushuKenpoRow(ByVal pJimushoID As String, ByVal pKenpoToukyu As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pHoushuKagen As Decimal, ByVal pHoushuJyogen As Decimal, ByVal pHyojunHoushu As Decimal, ByVal pToukyuKyokaiKbn As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyHyojunHoushuKenpoRow
            Dim rowM_NkyHyojunHoushuKenpoRow As M_NkyHyojunHoushuKenpoRow = CType(Me.NewRow(), M_NkyHyojunHoushuKenpoRow)
            rowM_NkyHyojunHoushuKenpoRow.ItemArray = New Object() {pJimushoID, pKenpoToukyu, pStartYmd, pEndYmd, pHoushuKagen, pHoushuJyogen, pHyojunHoushu, pToukyuKyokaiKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyHyojunHoushuKenpoRow)
            Return rowM_NkyHyojunHoushuKenpoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyHyojunHoushuKenpoDataTable = CType(MyBase.Clone(), M_NkyHyojunHoushuKenpoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyHyojunHoushuKenpoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKenpoToukyu = MyBase.Columns("KenpoToukyu")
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
            Me.columnKenpoToukyu = New Global.System.Data.DataColumn("KenpoToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoToukyu)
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

        Public Function NewM_NkyHyojunHoushuKenpoRow() As M_NkyHyojunHoushuKenpoRow
            Return CType(Me.NewRow(), M_NkyHyojunHoushuKenpoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyHyojunHoushuKenpoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyHyojunHoushuKenpoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyHyojunHoushuKenpoRowChanged(Me, New M_NkyHyojunHoushuKenpoRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKenpoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyHyojunHoushuKenpoRowChanging(Me, New M_NkyHyojunHoushuKenpoRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKenpoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyHyojunHoushuKenpoRowDeleted(Me, New M_NkyHyojunHoushuKenpoRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKenpoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyHyojunHoushuKenpoRowDeleting(Me, New M_NkyHyojunHoushuKenpoRowChangeEvent(CType(e.Row, M_NkyHyojunHoushuKenpoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyHyojunHoushuKenpoRow(ByVal row As M_NkyHyojunHoushuKenpoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyHyojunHoushuKenpoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyHyojunHoushuKenpo As M_NkyHyojunHoushuKenpoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyHyojunHoushuKenpo = CType(Me.Table, M_NkyHyojunHoushuKenpoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKenpoToukyu() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property KenpoToukyu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuKagen() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuKagen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHoushuJyogen() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property HoushuJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHyojunHoushu() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HyojunHoushu() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NToukyuKyokaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ToukyuKyokaiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHyojunHoushuKenpo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyHyojunHoushuKenpo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKenpoToukyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName)
        End Function

        Public Sub SetKenpoToukyuNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.KenpoToukyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuKagenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName)
        End Function

        Public Sub SetHoushuKagenNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuKagenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHoushuJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName)
        End Function

        Public Sub SetHoushuJyogenNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.HoushuJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHyojunHoushuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName)
        End Function

        Public Sub SetHyojunHoushuNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.HyojunHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsToukyuKyokaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName)
        End Function

        Public Sub SetToukyuKyokaiKbnNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.ToukyuKyokaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyHyojunHoushuKenpo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyHyojunHoushuKenpoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyHyojunHoushuKenpoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyHyojunHoushuKenpoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyHyojunHoushuKenpoRow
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

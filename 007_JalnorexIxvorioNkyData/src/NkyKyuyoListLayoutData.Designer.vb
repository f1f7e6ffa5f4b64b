' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoListLayoutData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyKyuyoListLayout As M_NkyKyuyoListLayoutDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyKyuyoListLayout() As M_NkyKyuyoListLayoutDataTable
        Get
            Return Me.tableM_NkyKyuyoListLayout
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoListLayoutData = CType(MyBase.Clone(), NkyKyuyoListLayoutData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyKyuyoListLayout = CType(MyBase.Tables("M_NkyKyuyoListLayout"), M_NkyKyuyoListLayoutDataTable)
        If Me.tableM_NkyKyuyoListLayout IsNot Nothing Then
            Me.tableM_NkyKyuyoListLayout.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoListLayoutData"
        Me.tableM_NkyKyuyoListLayout = New M_NkyKyuyoListLayoutDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoListLayout)
    End Sub

    Public Delegate Sub M_NkyKyuyoListLayoutRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoListLayoutRowChangeEvent)

    Partial Public Class M_NkyKyuyoListLayoutDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyKyuyoListLayoutRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnListLayoutID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKoumokuKbn As Global.System.Data.DataColumn

        Private columnKoumokuID As Global.System.Data.DataColumn

        Private columnConnectionKbn As Global.System.Data.DataColumn

        Private columnOutputRowNumber As Global.System.Data.DataColumn

        Private columnTitleName As Global.System.Data.DataColumn

        Private columnNamePosisionKbn As Global.System.Data.DataColumn

        Private columnDataPosisionKbn As Global.System.Data.DataColumn

        Private columnAmiKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoListLayout"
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

        Public ReadOnly Property ListLayoutIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListLayoutID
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

        Public ReadOnly Property ConnectionKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConnectionKbn
            End Get
        End Property

        Public ReadOnly Property OutputRowNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputRowNumber
            End Get
        End Property

        Public ReadOnly Property TitleNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitleName
            End Get
        End Property

        Public ReadOnly Property NamePosisionKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNamePosisionKbn
            End Get
        End Property

        Public ReadOnly Property DataPosisionKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataPosisionKbn
            End Get
        End Property

        Public ReadOnly Property AmiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmiKbn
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoListLayoutRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoListLayoutRow)
            End Get
        End Property

        Public Event M_NkyKyuyoListLayoutRowChanging As M_NkyKyuyoListLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoListLayoutRowChanged As M_NkyKyuyoListLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoListLayoutRowDeleting As M_NkyKyuyoListLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoListLayoutRowDeleted As M_NkyKyuyoListLayoutRowChangeEventHandler

        Public Overloads Sub AddM_NkyKyuyoListLayoutRow(ByVal row As M_NkyKyuyoListLayoutRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoListLayoutRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pListLayoutID As Integer, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pKoumokuKbn As String, ByVal pKoumokuID As Integer, ByVal pConnectionKbn As Integer, ByVal pOutputRowNumber As Integer, ByVal pTitleName As String, ByVal pNamePosisionKbn As Integer, ByVal pDataPosisionKbn As Integer, ByVal pAmiKbn As Integer, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_NkyKyuyoListLayoutRow
            Dim rowM_NkyKyuyoListLayoutRow As M_NkyKyuyoListLayoutRow = CType(Me.NewRow(), M_NkyKyuyoListLayoutRow)
            rowM_NkyKyuyoListLayoutRow.ItemArray = New Object() {pJimushoID, pNaibuID, pListLayoutID, pStartYmd, pEndYmd, pKoumokuKbn, pKoumokuID, pConnectionKbn, pOutputRowNumber, pTitleName, pNamePosisionKbn, pDataPosisionKbn, pAmiKbn, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoListLayoutRow)
            Return rowM_NkyKyuyoListLayoutRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyKyuyoListLayoutDataTable = CType(MyBase.Clone(), M_NkyKyuyoListLayoutDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyKyuyoListLayoutDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnListLayoutID = MyBase.Columns("ListLayoutID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnConnectionKbn = MyBase.Columns("ConnectionKbn")
            Me.columnOutputRowNumber = MyBase.Columns("OutputRowNumber")
            Me.columnTitleName = MyBase.Columns("TitleName")
            Me.columnNamePosisionKbn = MyBase.Columns("NamePosisionKbn")
            Me.columnDataPosisionKbn = MyBase.Columns("DataPosisionKbn")
            Me.columnAmiKbn = MyBase.Columns("AmiKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnListLayoutID = New Global.System.Data.DataColumn("ListLayoutID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListLayoutID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnConnectionKbn = New Global.System.Data.DataColumn("ConnectionKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConnectionKbn)
            Me.columnOutputRowNumber = New Global.System.Data.DataColumn("OutputRowNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputRowNumber)
            Me.columnTitleName = New Global.System.Data.DataColumn("TitleName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitleName)
            Me.columnNamePosisionKbn = New Global.System.Data.DataColumn("NamePosisionKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNamePosisionKbn)
            Me.columnDataPosisionKbn = New Global.System.Data.DataColumn("DataPosisionKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataPosisionKbn)
            Me.columnAmiKbn = New Global.System.Data.DataColumn("AmiKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmiKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_NkyKyuyoListLayoutRow() As M_NkyKyuyoListLayoutRow
            Return CType(Me.NewRow(), M_NkyKyuyoListLayoutRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyKyuyoListLayoutRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyKyuyoListLayoutRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoListLayoutRowChanged(Me, New M_NkyKyuyoListLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoListLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoListLayoutRowChanging(Me, New M_NkyKyuyoListLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoListLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoListLayoutRowDeleted(Me, New M_NkyKyuyoListLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoListLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoListLayoutRowDeleting(Me, New M_NkyKyuyoListLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoListLayoutRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyKyuyoListLayoutRow(ByVal row As M_NkyKyuyoListLayoutRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoListLayoutRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyKyuyoListLayout As M_NkyKyuyoListLayoutDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoListLayout = CType(Me.Table, M_NkyKyuyoListLayoutDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NListLayoutID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ListLayoutID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NConnectionKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ConnectionKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NOutputRowNumber() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property OutputRowNumber() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTitleName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property TitleName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNamePosisionKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NamePosisionKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataPosisionKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataPosisionKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property AmiKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoListLayout' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyKyuyoListLayout' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyKyuyoListLayout.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyKyuyoListLayout.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsListLayoutIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName)
        End Function

        Public Sub SetListLayoutIDNull()
            Me(Me.tableM_NkyKyuyoListLayout.ListLayoutIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyKyuyoListLayout.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoListLayout.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoListLayout.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoListLayout.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsConnectionKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName)
        End Function

        Public Sub SetConnectionKbnNull()
            Me(Me.tableM_NkyKyuyoListLayout.ConnectionKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsOutputRowNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName)
        End Function

        Public Sub SetOutputRowNumberNull()
            Me(Me.tableM_NkyKyuyoListLayout.OutputRowNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTitleNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName)
        End Function

        Public Sub SetTitleNameNull()
            Me(Me.tableM_NkyKyuyoListLayout.TitleNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNamePosisionKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName)
        End Function

        Public Sub SetNamePosisionKbnNull()
            Me(Me.tableM_NkyKyuyoListLayout.NamePosisionKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataPosisionKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName)
        End Function

        Public Sub SetDataPosisionKbnNull()
            Me(Me.tableM_NkyKyuyoListLayout.DataPosisionKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName)
        End Function

        Public Sub SetAmiKbnNull()
            Me(Me.tableM_NkyKyuyoListLayout.AmiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoListLayout.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoListLayout.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoListLayout.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyKyuyoListLayoutRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyKyuyoListLayoutRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoListLayoutRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoListLayoutRow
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

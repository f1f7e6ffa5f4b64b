' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataListMeisaiData
    Inherits Global.System.Data.DataSet

    Private tableT_NkyDataListMeisai As T_NkyDataListMeisaiDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property T_NkyDataListMeisai() As T_NkyDataListMeisaiDataTable
        Get
            Return Me.tableT_NkyDataListMeisai
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataListMeisaiData = CType(MyBase.Clone(), NkyDataListMeisaiData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableT_NkyDataListMeisai = CType(MyBase.Tables("T_NkyDataListMeisai"), T_NkyDataListMeisaiDataTable)
        If Me.tableT_NkyDataListMeisai IsNot Nothing Then
            Me.tableT_NkyDataListMeisai.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataListMeisaiData"
        Me.tableT_NkyDataListMeisai = New T_NkyDataListMeisaiDataTable()
        MyBase.Tables.Add(Me.tableT_NkyDataListMeisai)
    End Sub

    Public Delegate Sub T_NkyDataListMeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyDataListMeisaiRowChangeEvent)

    Partial Public Class T_NkyDataListMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyDataListMeisaiRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnDataListID As Global.System.Data.DataColumn

        Private columnDataListMeisaiID As Global.System.Data.DataColumn

        Private columnDataKoumokuKbn As Global.System.Data.DataColumn

        Private columnDataKoumokuID As Global.System.Data.DataColumn

        Private columnDataSubKoumokuID As Global.System.Data.DataColumn

        Private columnDataKoumokuName As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyDataListMeisai"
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

        Public ReadOnly Property DataListIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataListID
            End Get
        End Property

        Public ReadOnly Property DataListMeisaiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataListMeisaiID
            End Get
        End Property

        Public ReadOnly Property DataKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property DataKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataSubKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataSubKoumokuID
            End Get
        End Property

        Public ReadOnly Property DataKoumokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataKoumokuName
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyDataListMeisaiRow
            Get
                Return CType(Me.Rows(index), T_NkyDataListMeisaiRow)
            End Get
        End Property

        Public Event T_NkyDataListMeisaiRowChanging As T_NkyDataListMeisaiRowChangeEventHandler

        Public Event T_NkyDataListMeisaiRowChanged As T_NkyDataListMeisaiRowChangeEventHandler

        Public Event T_NkyDataListMeisaiRowDeleting As T_NkyDataListMeisaiRowChangeEventHandler

        Public Event T_NkyDataListMeisaiRowDeleted As T_NkyDataListMeisaiRowChangeEventHandler

        Public Overloads Sub AddT_NkyDataListMeisaiRow(ByVal row As T_NkyDataListMeisaiRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddT_NkyDataListMeisaiRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pDataListID As Integer, ByVal pDataListMeisaiID As Integer, ByVal pDataKoumokuKbn As String, ByVal pDataKoumokuID As Integer, ByVal pDataSubKoumokuID As Integer, ByVal pDataKoumokuName As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As T_NkyDataListMeisaiRow
            Dim rowT_NkyDataListMeisaiRow As T_NkyDataListMeisaiRow = CType(Me.NewRow(), T_NkyDataListMeisaiRow)
            rowT_NkyDataListMeisaiRow.ItemArray = New Object() {pJimushoID, pNaibuID, pDataListID, pDataListMeisaiID, pDataKoumokuKbn, pDataKoumokuID, pDataSubKoumokuID, pDataKoumokuName, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowT_NkyDataListMeisaiRow)
            Return rowT_NkyDataListMeisaiRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyDataListMeisaiDataTable = CType(MyBase.Clone(), T_NkyDataListMeisaiDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyDataListMeisaiDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnDataListID = MyBase.Columns("DataListID")
            Me.columnDataListMeisaiID = MyBase.Columns("DataListMeisaiID")
            Me.columnDataKoumokuKbn = MyBase.Columns("DataKoumokuKbn")
            Me.columnDataKoumokuID = MyBase.Columns("DataKoumokuID")
            Me.columnDataSubKoumokuID = MyBase.Columns("DataSubKoumokuID")
            Me.columnDataKoumokuName = MyBase.Columns("DataKoumokuName")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnDataListID = New Global.System.Data.DataColumn("DataListID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataListID)
            Me.columnDataListMeisaiID = New Global.System.Data.DataColumn("DataListMeisaiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataListMeisaiID)
            Me.columnDataKoumokuKbn = New Global.System.Data.DataColumn("DataKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuKbn)
            Me.columnDataKoumokuID = New Global.System.Data.DataColumn("DataKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuID)
            Me.columnDataSubKoumokuID = New Global.System.Data.DataColumn("DataSubKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataSubKoumokuID)
            Me.columnDataKoumokuName = New Global.System.Data.DataColumn("DataKoumokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataKoumokuName)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewT_NkyDataListMeisaiRow() As T_NkyDataListMeisaiRow
            Return CType(Me.NewRow(), T_NkyDataListMeisaiRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyDataListMeisaiRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyDataListMeisaiRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyDataListMeisaiRowChanged(Me, New T_NkyDataListMeisaiRowChangeEvent(CType(e.Row, T_NkyDataListMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyDataListMeisaiRowChanging(Me, New T_NkyDataListMeisaiRowChangeEvent(CType(e.Row, T_NkyDataListMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyDataListMeisaiRowDeleted(Me, New T_NkyDataListMeisaiRowChangeEvent(CType(e.Row, T_NkyDataListMeisaiRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyDataListMeisaiRowDeleting(Me, New T_NkyDataListMeisaiRowChangeEvent(CType(e.Row, T_NkyDataListMeisaiRow), e.Action))
        End Sub

        Public Sub RemoveT_NkyDataListMeisaiRow(ByVal row As T_NkyDataListMeisaiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyDataListMeisaiRow
        Inherits Global.System.Data.DataRow

        Private tableT_NkyDataListMeisai As T_NkyDataListMeisaiDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyDataListMeisai = CType(Me.Table, T_NkyDataListMeisaiDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataListID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataListID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataListMeisaiID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataListMeisaiID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuKbn() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataSubKoumokuID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataSubKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NDataKoumokuName() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property DataKoumokuName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyDataListMeisai' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyDataListMeisai' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableT_NkyDataListMeisai.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableT_NkyDataListMeisai.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataListIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName)
        End Function

        Public Sub SetDataListIDNull()
            Me(Me.tableT_NkyDataListMeisai.DataListIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataListMeisaiIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName)
        End Function

        Public Sub SetDataListMeisaiIDNull()
            Me(Me.tableT_NkyDataListMeisai.DataListMeisaiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuKbnNull()
            Me(Me.tableT_NkyDataListMeisai.DataKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuIDNull()
            Me(Me.tableT_NkyDataListMeisai.DataKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataSubKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetDataSubKoumokuIDNull()
            Me(Me.tableT_NkyDataListMeisai.DataSubKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsDataKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetDataKoumokuNameNull()
            Me(Me.tableT_NkyDataListMeisai.DataKoumokuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyDataListMeisai.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyDataListMeisai.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyDataListMeisai.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyDataListMeisaiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As T_NkyDataListMeisaiRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As T_NkyDataListMeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As T_NkyDataListMeisaiRow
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

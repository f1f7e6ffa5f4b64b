' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiRendoInfoData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomonsakiRendoInfo As M_CmmKomonsakiRendoInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomonsakiRendoInfo() As M_CmmKomonsakiRendoInfoDataTable
        Get
            Return Me.tableM_CmmKomonsakiRendoInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiRendoInfoData = CType(MyBase.Clone(), CmmKomonsakiRendoInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiRendoInfo = CType(MyBase.Tables("M_CmmKomonsakiRendoInfo"), M_CmmKomonsakiRendoInfoDataTable)
        If Me.tableM_CmmKomonsakiRendoInfo IsNot Nothing Then
            Me.tableM_CmmKomonsakiRendoInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiRendoInfoData"
        Me.tableM_CmmKomonsakiRendoInfo = New M_CmmKomonsakiRendoInfoDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiRendoInfo)
    End Sub

    Public Delegate Sub M_CmmKomonsakiRendoInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiRendoInfoRowChangeEvent)

    Partial Public Class M_CmmKomonsakiRendoInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiRendoInfoRow)

        Private columnNkyNenchoAutoRendoKbn As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomonsakiRendoInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property NkyNenchoAutoRendoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNkyNenchoAutoRendoKbn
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiRendoInfoRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiRendoInfoRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiRendoInfoRowChanging As M_CmmKomonsakiRendoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiRendoInfoRowChanged As M_CmmKomonsakiRendoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiRendoInfoRowDeleting As M_CmmKomonsakiRendoInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiRendoInfoRowDeleted As M_CmmKomonsakiRendoInfoRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomonsakiRendoInfoRow(ByVal row As M_CmmKomonsakiRendoInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmKomonsakiRendoInfoRow(ByVal pNkyNenchoAutoRendoKbn As Boolean, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pRowVersion As Byte()) As M_CmmKomonsakiRendoInfoRow
            Dim rowM_CmmKomonsakiRendoInfoRow As M_CmmKomonsakiRendoInfoRow = CType(Me.NewRow(), M_CmmKomonsakiRendoInfoRow)
            rowM_CmmKomonsakiRendoInfoRow.ItemArray = New Object() {pNkyNenchoAutoRendoKbn, pLastUpdateUserID, pLastUpdateTime, pJimushoID, pNaibuID, pRowVersion}
            Me.Rows.Add(rowM_CmmKomonsakiRendoInfoRow)
            Return rowM_CmmKomonsakiRendoInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiRendoInfoDataTable = CType(MyBase.Clone(), M_CmmKomonsakiRendoInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiRendoInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnNkyNenchoAutoRendoKbn = MyBase.Columns("NkyNenchoAutoRendoKbn")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnNkyNenchoAutoRendoKbn = New Global.System.Data.DataColumn("NkyNenchoAutoRendoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNkyNenchoAutoRendoKbn)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_CmmKomonsakiRendoInfoRow() As M_CmmKomonsakiRendoInfoRow
            Return CType(Me.NewRow(), M_CmmKomonsakiRendoInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomonsakiRendoInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomonsakiRendoInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomonsakiRendoInfoRowChanged(Me, New M_CmmKomonsakiRendoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiRendoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomonsakiRendoInfoRowChanging(Me, New M_CmmKomonsakiRendoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiRendoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomonsakiRendoInfoRowDeleted(Me, New M_CmmKomonsakiRendoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiRendoInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomonsakiRendoInfoRowDeleting(Me, New M_CmmKomonsakiRendoInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiRendoInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomonsakiRendoInfoRow(ByVal row As M_CmmKomonsakiRendoInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiRendoInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomonsakiRendoInfo As M_CmmKomonsakiRendoInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiRendoInfo = CType(Me.Table, M_CmmKomonsakiRendoInfoDataTable)
        End Sub

        Public Property NNkyNenchoAutoRendoKbn() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NkyNenchoAutoRendoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiRendoInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiRendoInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsNkyNenchoAutoRendoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName)
        End Function

        Public Sub SetNkyNenchoAutoRendoKbnNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.NkyNenchoAutoRendoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomonsakiRendoInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiRendoInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomonsakiRendoInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomonsakiRendoInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiRendoInfoRow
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

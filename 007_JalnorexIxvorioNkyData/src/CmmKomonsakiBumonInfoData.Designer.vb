' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiBumonInfoData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomonsakiBumonInfo As M_CmmKomonsakiBumonInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomonsakiBumonInfo() As M_CmmKomonsakiBumonInfoDataTable
        Get
            Return Me.tableM_CmmKomonsakiBumonInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiBumonInfoData = CType(MyBase.Clone(), CmmKomonsakiBumonInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiBumonInfo = CType(MyBase.Tables("M_CmmKomonsakiBumonInfo"), M_CmmKomonsakiBumonInfoDataTable)
        If Me.tableM_CmmKomonsakiBumonInfo IsNot Nothing Then
            Me.tableM_CmmKomonsakiBumonInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiBumonInfoData"
        Me.tableM_CmmKomonsakiBumonInfo = New M_CmmKomonsakiBumonInfoDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiBumonInfo)
    End Sub

    Public Delegate Sub M_CmmKomonsakiBumonInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiBumonInfoRowChangeEvent)

    Partial Public Class M_CmmKomonsakiBumonInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiBumonInfoRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnBumonCode As Global.System.Data.DataColumn

        Private columnBumonName As Global.System.Data.DataColumn

        Private columnBumonLevel As Global.System.Data.DataColumn

        Private columnCommonhiBumon As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomonsakiBumonInfo"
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

        Public ReadOnly Property BumonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBumonCode
            End Get
        End Property

        Public ReadOnly Property BumonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBumonName
            End Get
        End Property

        Public ReadOnly Property BumonLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBumonLevel
            End Get
        End Property

        Public ReadOnly Property CommonhiBumonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommonhiBumon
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiBumonInfoRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiBumonInfoRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiBumonInfoRowChanging As M_CmmKomonsakiBumonInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiBumonInfoRowChanged As M_CmmKomonsakiBumonInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiBumonInfoRowDeleting As M_CmmKomonsakiBumonInfoRowChangeEventHandler

        Public Event M_CmmKomonsakiBumonInfoRowDeleted As M_CmmKomonsakiBumonInfoRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomonsakiBumonInfoRow(ByVal row As M_CmmKomonsakiBumonInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmKomonsakiBumonInfoRow(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pBumonCode As String, ByVal pBumonName As String, ByVal pBumonLevel As Integer, ByVal pCommonhiBumon As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmKomonsakiBumonInfoRow
            Dim rowM_CmmKomonsakiBumonInfoRow As M_CmmKomonsakiBumonInfoRow = CType(Me.NewRow(), M_CmmKomonsakiBumonInfoRow)
            rowM_CmmKomonsakiBumonInfoRow.ItemArray = New Object() {pJimushoID, pNaibuID, pBumonCode, pBumonName, pBumonLevel, pCommonhiBumon, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmKomonsakiBumonInfoRow)
            Return rowM_CmmKomonsakiBumonInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiBumonInfoDataTable = CType(MyBase.Clone(), M_CmmKomonsakiBumonInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiBumonInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnBumonCode = MyBase.Columns("BumonCode")
            Me.columnBumonName = MyBase.Columns("BumonName")
            Me.columnBumonLevel = MyBase.Columns("BumonLevel")
            Me.columnCommonhiBumon = MyBase.Columns("CommonhiBumon")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnBumonCode = New Global.System.Data.DataColumn("BumonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBumonCode)
            Me.columnBumonName = New Global.System.Data.DataColumn("BumonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBumonName)
            Me.columnBumonLevel = New Global.System.Data.DataColumn("BumonLevel", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBumonLevel)
            Me.columnCommonhiBumon = New Global.System.Data.DataColumn("CommonhiBumon", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommonhiBumon)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmKomonsakiBumonInfoRow() As M_CmmKomonsakiBumonInfoRow
            Return CType(Me.NewRow(), M_CmmKomonsakiBumonInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomonsakiBumonInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomonsakiBumonInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomonsakiBumonInfoRowChanged(Me, New M_CmmKomonsakiBumonInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiBumonInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomonsakiBumonInfoRowChanging(Me, New M_CmmKomonsakiBumonInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiBumonInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomonsakiBumonInfoRowDeleted(Me, New M_CmmKomonsakiBumonInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiBumonInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomonsakiBumonInfoRowDeleting(Me, New M_CmmKomonsakiBumonInfoRowChangeEvent(CType(e.Row, M_CmmKomonsakiBumonInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomonsakiBumonInfoRow(ByVal row As M_CmmKomonsakiBumonInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiBumonInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomonsakiBumonInfo As M_CmmKomonsakiBumonInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiBumonInfo = CType(Me.Table, M_CmmKomonsakiBumonInfoDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBumonCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BumonCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBumonName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BumonName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBumonLevel() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property BumonLevel() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCommonhiBumon() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName) = value
            End Set
        End Property

        Public Property CommonhiBumon() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiBumonInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomonsakiBumonInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBumonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName)
        End Function

        Public Sub SetBumonCodeNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.BumonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBumonNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName)
        End Function

        Public Sub SetBumonNameNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.BumonNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBumonLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName)
        End Function

        Public Sub SetBumonLevelNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.BumonLevelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCommonhiBumonNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName)
        End Function

        Public Sub SetCommonhiBumonNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.CommonhiBumonColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomonsakiBumonInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiBumonInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomonsakiBumonInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomonsakiBumonInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiBumonInfoRow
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

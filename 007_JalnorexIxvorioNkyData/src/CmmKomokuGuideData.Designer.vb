' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomokuGuideData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomokuGuide As M_CmmKomokuGuideDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomokuGuide() As M_CmmKomokuGuideDataTable
        Get
            Return Me.tableM_CmmKomokuGuide
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomokuGuideData = CType(MyBase.Clone(), CmmKomokuGuideData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomokuGuide = CType(MyBase.Tables("M_CmmKomokuGuide"), M_CmmKomokuGuideDataTable)
        If Me.tableM_CmmKomokuGuide IsNot Nothing Then
            Me.tableM_CmmKomokuGuide.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomokuGuideData"
        Me.tableM_CmmKomokuGuide = New M_CmmKomokuGuideDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomokuGuide)
    End Sub

    Public Delegate Sub M_CmmKomokuGuideRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomokuGuideRowChangeEvent)

    Partial Public Class M_CmmKomokuGuideDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomokuGuideRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKomokuGuideNumber As Global.System.Data.DataColumn

        Private columnGuideNumber As Global.System.Data.DataColumn

        Private columnKomokuGuideName As Global.System.Data.DataColumn

        Private columnGuideItem As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomokuGuide"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KomokuGuideNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomokuGuideNumber
            End Get
        End Property

        Public ReadOnly Property GuideNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuideNumber
            End Get
        End Property

        Public ReadOnly Property KomokuGuideNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomokuGuideName
            End Get
        End Property

        Public ReadOnly Property GuideItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGuideItem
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomokuGuideRow
            Get
                Return CType(Me.Rows(index), M_CmmKomokuGuideRow)
            End Get
        End Property

        Public Event M_CmmKomokuGuideRowChanging As M_CmmKomokuGuideRowChangeEventHandler

        Public Event M_CmmKomokuGuideRowChanged As M_CmmKomokuGuideRowChangeEventHandler

        Public Event M_CmmKomokuGuideRowDeleting As M_CmmKomokuGuideRowChangeEventHandler

        Public Event M_CmmKomokuGuideRowDeleted As M_CmmKomokuGuideRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomokuGuideRow(ByVal row As M_CmmKomokuGuideRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_CmmKomokuGuideRow(ByVal pJimushoID As String, ByVal pKomokuGuideNumber As Integer, ByVal pGuideNumber As Integer, ByVal pKomokuGuideName As String, ByVal pGuideItem As String, ByVal pRowVersion As Byte(), ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date) As M_CmmKomokuGuideRow
            Dim rowM_CmmKomokuGuideRow As M_CmmKomokuGuideRow = CType(Me.NewRow(), M_CmmKomokuGuideRow)
            rowM_CmmKomokuGuideRow.ItemArray = New Object() {pJimushoID, pKomokuGuideNumber, pGuideNumber, pKomokuGuideName, pGuideItem, pRowVersion, pLastUpdateUserID, pLastUpdateTime}
            Me.Rows.Add(rowM_CmmKomokuGuideRow)
            Return rowM_CmmKomokuGuideRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomokuGuideDataTable = CType(MyBase.Clone(), M_CmmKomokuGuideDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomokuGuideDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKomokuGuideNumber = MyBase.Columns("KomokuGuideNumber")
            Me.columnGuideNumber = MyBase.Columns("GuideNumber")
            Me.columnKomokuGuideName = MyBase.Columns("KomokuGuideName")
            Me.columnGuideItem = MyBase.Columns("GuideItem")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKomokuGuideNumber = New Global.System.Data.DataColumn("KomokuGuideNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomokuGuideNumber)
            Me.columnGuideNumber = New Global.System.Data.DataColumn("GuideNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuideNumber)
            Me.columnKomokuGuideName = New Global.System.Data.DataColumn("KomokuGuideName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomokuGuideName)
            Me.columnGuideItem = New Global.System.Data.DataColumn("GuideItem", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGuideItem)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
        End Sub

        Public Function NewM_CmmKomokuGuideRow() As M_CmmKomokuGuideRow
            Return CType(Me.NewRow(), M_CmmKomokuGuideRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomokuGuideRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomokuGuideRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomokuGuideRowChanged(Me, New M_CmmKomokuGuideRowChangeEvent(CType(e.Row, M_CmmKomokuGuideRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomokuGuideRowChanging(Me, New M_CmmKomokuGuideRowChangeEvent(CType(e.Row, M_CmmKomokuGuideRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomokuGuideRowDeleted(Me, New M_CmmKomokuGuideRowChangeEvent(CType(e.Row, M_CmmKomokuGuideRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomokuGuideRowDeleting(Me, New M_CmmKomokuGuideRowChangeEvent(CType(e.Row, M_CmmKomokuGuideRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomokuGuideRow(ByVal row As M_CmmKomokuGuideRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomokuGuideRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomokuGuide As M_CmmKomokuGuideDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomokuGuide = CType(Me.Table, M_CmmKomokuGuideDataTable)
        End Sub

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKomokuGuideNumber() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property KomokuGuideNumber() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGuideNumber() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property GuideNumber() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKomokuGuideName() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property KomokuGuideName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGuideItem() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName) = value
            End Set
        End Property

        Public Property GuideItem() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomokuGuide' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_CmmKomokuGuide' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_CmmKomokuGuide.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKomokuGuideNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName)
        End Function

        Public Sub SetKomokuGuideNumberNull()
            Me(Me.tableM_CmmKomokuGuide.KomokuGuideNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGuideNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName)
        End Function

        Public Sub SetGuideNumberNull()
            Me(Me.tableM_CmmKomokuGuide.GuideNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKomokuGuideNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName)
        End Function

        Public Sub SetKomokuGuideNameNull()
            Me(Me.tableM_CmmKomokuGuide.KomokuGuideNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGuideItemNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName)
        End Function

        Public Sub SetGuideItemNull()
            Me(Me.tableM_CmmKomokuGuide.GuideItemColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomokuGuide.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomokuGuide.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomokuGuide.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_CmmKomokuGuideRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomokuGuideRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomokuGuideRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomokuGuideRow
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NKyRendoBasicInfoData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoBasicInfo As C_NKyRendoBasicInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoBasicInfo() As C_NKyRendoBasicInfoDataTable
        Get
            Return Me.tableC_NKyRendoBasicInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NKyRendoBasicInfoData = CType(MyBase.Clone(), NKyRendoBasicInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoBasicInfo = CType(MyBase.Tables("C_NKyRendoBasicInfo"), C_NKyRendoBasicInfoDataTable)
        If Me.tableC_NKyRendoBasicInfo IsNot Nothing Then
            Me.tableC_NKyRendoBasicInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NKyRendoBasicInfoData"
        Me.tableC_NKyRendoBasicInfo = New C_NKyRendoBasicInfoDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoBasicInfo)
    End Sub

    Public Delegate Sub C_NKyRendoBasicInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoBasicInfoRowChangeEvent)

    Partial Public Class C_NKyRendoBasicInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoBasicInfoRow)

        Private columnShainKbn As Global.System.Data.DataColumn

        Private columnKyuyoShikyuRangeFrom As Global.System.Data.DataColumn

        Private columnKyuyoShikyuRangeTo As Global.System.Data.DataColumn

        Private columnShoyoShikyuRangeFrom As Global.System.Data.DataColumn

        Private columnShoyoShikyuRangeTo As Global.System.Data.DataColumn

        Private columnNkyDataVersion As Global.System.Data.DataColumn

        Private columnLastShikyuKbn As Global.System.Data.DataColumn

        Private columnLastShikyuTsukiKai As Global.System.Data.DataColumn

        Private columnLastShotokuZeiIkoKbn As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoBasicInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShainKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainKbn
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuRangeFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuRangeFrom
            End Get
        End Property

        Public ReadOnly Property KyuyoShikyuRangeToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyuRangeTo
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuRangeFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuRangeFrom
            End Get
        End Property

        Public ReadOnly Property ShoyoShikyuRangeToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyuRangeTo
            End Get
        End Property

        Public ReadOnly Property NkyDataVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNkyDataVersion
            End Get
        End Property

        Public ReadOnly Property LastShikyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShikyuKbn
            End Get
        End Property

        Public ReadOnly Property LastShikyuTsukiKaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShikyuTsukiKai
            End Get
        End Property

        Public ReadOnly Property LastShotokuZeiIkoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShotokuZeiIkoKbn
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoBasicInfoRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoBasicInfoRow)
            End Get
        End Property

        Public Event C_NKyRendoBasicInfoRowChanging As C_NKyRendoBasicInfoRowChangeEventHandler

        Public Event C_NKyRendoBasicInfoRowChanged As C_NKyRendoBasicInfoRowChangeEventHandler

        Public Event C_NKyRendoBasicInfoRowDeleting As C_NKyRendoBasicInfoRowChangeEventHandler

        Public Event C_NKyRendoBasicInfoRowDeleted As C_NKyRendoBasicInfoRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoBasicInfoRow(ByVal row As C_NKyRendoBasicInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NKyRendoBasicInfoRow(ByVal pShainKbn As String, ByVal pKyuyoShikyuRangeFrom As Integer, ByVal pKyuyoShikyuRangeTo As Integer, ByVal pShoyoShikyuRangeFrom As Integer, ByVal pShoyoShikyuRangeTo As Integer, ByVal pNkyDataVersion As String, ByVal pLastShikyuKbn As String, ByVal pLastShikyuTsukiKai As Integer, ByVal pLastShotokuZeiIkoKbn As Boolean) As C_NKyRendoBasicInfoRow
            Dim rowC_NKyRendoBasicInfoRow As C_NKyRendoBasicInfoRow = CType(Me.NewRow(), C_NKyRendoBasicInfoRow)
            rowC_NKyRendoBasicInfoRow.ItemArray = New Object() {pShainKbn, pKyuyoShikyuRangeFrom, pKyuyoShikyuRangeTo, pShoyoShikyuRangeFrom, pShoyoShikyuRangeTo, pNkyDataVersion, pLastShikyuKbn, pLastShikyuTsukiKai, pLastShotokuZeiIkoKbn}
            Me.Rows.Add(rowC_NKyRendoBasicInfoRow)
            Return rowC_NKyRendoBasicInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoBasicInfoDataTable = CType(MyBase.Clone(), C_NKyRendoBasicInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoBasicInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShainKbn = MyBase.Columns("ShainKbn")
            Me.columnKyuyoShikyuRangeFrom = MyBase.Columns("KyuyoShikyuRangeFrom")
            Me.columnKyuyoShikyuRangeTo = MyBase.Columns("KyuyoShikyuRangeTo")
            Me.columnShoyoShikyuRangeFrom = MyBase.Columns("ShoyoShikyuRangeFrom")
            Me.columnShoyoShikyuRangeTo = MyBase.Columns("ShoyoShikyuRangeTo")
            Me.columnNkyDataVersion = MyBase.Columns("NkyDataVersion")
            Me.columnLastShikyuKbn = MyBase.Columns("LastShikyuKbn")
            Me.columnLastShikyuTsukiKai = MyBase.Columns("LastShikyuTsukiKai")
            Me.columnLastShotokuZeiIkoKbn = MyBase.Columns("LastShotokuZeiIkoKbn")
        End Sub

        Private Sub InitClass()
            Me.columnShainKbn = New Global.System.Data.DataColumn("ShainKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainKbn)
            Me.columnKyuyoShikyuRangeFrom = New Global.System.Data.DataColumn("KyuyoShikyuRangeFrom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuRangeFrom)
            Me.columnKyuyoShikyuRangeTo = New Global.System.Data.DataColumn("KyuyoShikyuRangeTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyuRangeTo)
            Me.columnShoyoShikyuRangeFrom = New Global.System.Data.DataColumn("ShoyoShikyuRangeFrom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuRangeFrom)
            Me.columnShoyoShikyuRangeTo = New Global.System.Data.DataColumn("ShoyoShikyuRangeTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyuRangeTo)
            Me.columnNkyDataVersion = New Global.System.Data.DataColumn("NkyDataVersion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNkyDataVersion)
            Me.columnLastShikyuKbn = New Global.System.Data.DataColumn("LastShikyuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastShikyuKbn)
            Me.columnLastShikyuTsukiKai = New Global.System.Data.DataColumn("LastShikyuTsukiKai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastShikyuTsukiKai)
            Me.columnLastShotokuZeiIkoKbn = New Global.System.Data.DataColumn("LastShotokuZeiIkoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastShotokuZeiIkoKbn)
        End Sub

        Public Function NewC_NKyRendoBasicInfoRow() As C_NKyRendoBasicInfoRow
            Return CType(Me.NewRow(), C_NKyRendoBasicInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoBasicInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoBasicInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoBasicInfoRowChanged(Me, New C_NKyRendoBasicInfoRowChangeEvent(CType(e.Row, C_NKyRendoBasicInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoBasicInfoRowChanging(Me, New C_NKyRendoBasicInfoRowChangeEvent(CType(e.Row, C_NKyRendoBasicInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoBasicInfoRowDeleted(Me, New C_NKyRendoBasicInfoRowChangeEvent(CType(e.Row, C_NKyRendoBasicInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoBasicInfoRowDeleting(Me, New C_NKyRendoBasicInfoRowChangeEvent(CType(e.Row, C_NKyRendoBasicInfoRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoBasicInfoRow(ByVal row As C_NKyRendoBasicInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoBasicInfoRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoBasicInfo As C_NKyRendoBasicInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoBasicInfo = CType(Me.Table, C_NKyRendoBasicInfoDataTable)
        End Sub

        Public Property NShainKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoShikyuRangeFrom() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShikyuRangeFrom() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyuyoShikyuRangeTo() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyuyoShikyuRangeTo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoShikyuRangeFrom() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoShikyuRangeFrom() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShoyoShikyuRangeTo() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoShikyuRangeTo() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNkyDataVersion() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NkyDataVersion() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastShikyuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastShikyuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastShikyuTsukiKai() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastShikyuTsukiKai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastShotokuZeiIkoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastShotokuZeiIkoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShainKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName)
        End Function

        Public Sub SetShainKbnNull()
            Me(Me.tableC_NKyRendoBasicInfo.ShainKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoShikyuRangeFromNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName)
        End Function

        Public Sub SetKyuyoShikyuRangeFromNull()
            Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyuyoShikyuRangeToNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName)
        End Function

        Public Sub SetKyuyoShikyuRangeToNull()
            Me(Me.tableC_NKyRendoBasicInfo.KyuyoShikyuRangeToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoShikyuRangeFromNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName)
        End Function

        Public Sub SetShoyoShikyuRangeFromNull()
            Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShoyoShikyuRangeToNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName)
        End Function

        Public Sub SetShoyoShikyuRangeToNull()
            Me(Me.tableC_NKyRendoBasicInfo.ShoyoShikyuRangeToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNkyDataVersionNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName)
        End Function

        Public Sub SetNkyDataVersionNull()
            Me(Me.tableC_NKyRendoBasicInfo.NkyDataVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastShikyuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName)
        End Function

        Public Sub SetLastShikyuKbnNull()
            Me(Me.tableC_NKyRendoBasicInfo.LastShikyuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastShikyuTsukiKaiNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName)
        End Function

        Public Sub SetLastShikyuTsukiKaiNull()
            Me(Me.tableC_NKyRendoBasicInfo.LastShikyuTsukiKaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastShotokuZeiIkoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName)
        End Function

        Public Sub SetLastShotokuZeiIkoKbnNull()
            Me(Me.tableC_NKyRendoBasicInfo.LastShotokuZeiIkoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoBasicInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoBasicInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoBasicInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoBasicInfoRow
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

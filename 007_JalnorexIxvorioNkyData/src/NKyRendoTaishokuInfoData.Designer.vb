' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NKyRendoTaishokuInfoData
    Inherits Global.System.Data.DataSet

    Private tableC_NKyRendoTaishokuInfo As C_NKyRendoTaishokuInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NKyRendoTaishokuInfo() As C_NKyRendoTaishokuInfoDataTable
        Get
            Return Me.tableC_NKyRendoTaishokuInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NKyRendoTaishokuInfoData = CType(MyBase.Clone(), NKyRendoTaishokuInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NKyRendoTaishokuInfo = CType(MyBase.Tables("C_NKyRendoTaishokuInfo"), C_NKyRendoTaishokuInfoDataTable)
        If Me.tableC_NKyRendoTaishokuInfo IsNot Nothing Then
            Me.tableC_NKyRendoTaishokuInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NKyRendoTaishokuInfoData"
        Me.tableC_NKyRendoTaishokuInfo = New C_NKyRendoTaishokuInfoDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoTaishokuInfo)
    End Sub

    Public Delegate Sub C_NKyRendoTaishokuInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoTaishokuInfoRowChangeEvent)

    Partial Public Class C_NKyRendoTaishokuInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoTaishokuInfoRow)

        Private columnShainCode As Global.System.Data.DataColumn

        Private columnTaiShushokuYear As Global.System.Data.DataColumn

        Private columnTaiShushokuMonth As Global.System.Data.DataColumn

        Private columnTaiShushokuDay As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NKyRendoTaishokuInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        Public ReadOnly Property TaiShushokuYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaiShushokuYear
            End Get
        End Property

        Public ReadOnly Property TaiShushokuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaiShushokuMonth
            End Get
        End Property

        Public ReadOnly Property TaiShushokuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaiShushokuDay
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoTaishokuInfoRow
            Get
                Return CType(Me.Rows(index), C_NKyRendoTaishokuInfoRow)
            End Get
        End Property

        Public Event C_NKyRendoTaishokuInfoRowChanging As C_NKyRendoTaishokuInfoRowChangeEventHandler

        Public Event C_NKyRendoTaishokuInfoRowChanged As C_NKyRendoTaishokuInfoRowChangeEventHandler

        Public Event C_NKyRendoTaishokuInfoRowDeleting As C_NKyRendoTaishokuInfoRowChangeEventHandler

        Public Event C_NKyRendoTaishokuInfoRowDeleted As C_NKyRendoTaishokuInfoRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoTaishokuInfoRow(ByVal row As C_NKyRendoTaishokuInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddC_NKyRendoTaishokuInfoRow(ByVal pShainCode As String, ByVal pTaiShushokuYear As String, ByVal pTaiShushokuMonth As String, ByVal pTaiShushokuDay As String) As C_NKyRendoTaishokuInfoRow
            Dim rowC_NKyRendoTaishokuInfoRow As C_NKyRendoTaishokuInfoRow = CType(Me.NewRow(), C_NKyRendoTaishokuInfoRow)
            rowC_NKyRendoTaishokuInfoRow.ItemArray = New Object() {pShainCode, pTaiShushokuYear, pTaiShushokuMonth, pTaiShushokuDay}
            Me.Rows.Add(rowC_NKyRendoTaishokuInfoRow)
            Return rowC_NKyRendoTaishokuInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoTaishokuInfoDataTable = CType(MyBase.Clone(), C_NKyRendoTaishokuInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoTaishokuInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnTaiShushokuYear = MyBase.Columns("TaiShushokuYear")
            Me.columnTaiShushokuMonth = MyBase.Columns("TaiShushokuMonth")
            Me.columnTaiShushokuDay = MyBase.Columns("TaiShushokuDay")
        End Sub

        Private Sub InitClass()
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnTaiShushokuYear = New Global.System.Data.DataColumn("TaiShushokuYear", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaiShushokuYear)
            Me.columnTaiShushokuMonth = New Global.System.Data.DataColumn("TaiShushokuMonth", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaiShushokuMonth)
            Me.columnTaiShushokuDay = New Global.System.Data.DataColumn("TaiShushokuDay", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaiShushokuDay)
        End Sub

        Public Function NewC_NKyRendoTaishokuInfoRow() As C_NKyRendoTaishokuInfoRow
            Return CType(Me.NewRow(), C_NKyRendoTaishokuInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoTaishokuInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoTaishokuInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoTaishokuInfoRowChanged(Me, New C_NKyRendoTaishokuInfoRowChangeEvent(CType(e.Row, C_NKyRendoTaishokuInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoTaishokuInfoRowChanging(Me, New C_NKyRendoTaishokuInfoRowChangeEvent(CType(e.Row, C_NKyRendoTaishokuInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoTaishokuInfoRowDeleted(Me, New C_NKyRendoTaishokuInfoRowChangeEvent(CType(e.Row, C_NKyRendoTaishokuInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoTaishokuInfoRowDeleting(Me, New C_NKyRendoTaishokuInfoRowChangeEvent(CType(e.Row, C_NKyRendoTaishokuInfoRow), e.Action))
        End Sub

        Public Sub RemoveC_NKyRendoTaishokuInfoRow(ByVal row As C_NKyRendoTaishokuInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NKyRendoTaishokuInfoRow
        Inherits Global.System.Data.DataRow

        Private tableC_NKyRendoTaishokuInfo As C_NKyRendoTaishokuInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoTaishokuInfo = CType(Me.Table, C_NKyRendoTaishokuInfoDataTable)
        End Sub

        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTaiShushokuYear() As Object
            Get
                Return Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName) = value
            End Set
        End Property

        Public Property TaiShushokuYear() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTaiShushokuMonth() As Object
            Get
                Return Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property TaiShushokuMonth() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTaiShushokuDay() As Object
            Get
                Return Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Property TaiShushokuDay() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName)
        End Function

        Public Sub SetShainCodeNull()
            Me(Me.tableC_NKyRendoTaishokuInfo.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaiShushokuYearNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName)
        End Function

        Public Sub SetTaiShushokuYearNull()
            Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuYearColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaiShushokuMonthNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName)
        End Function

        Public Sub SetTaiShushokuMonthNull()
            Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuMonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaiShushokuDayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName)
        End Function

        Public Sub SetTaiShushokuDayNull()
            Me(Me.tableC_NKyRendoTaishokuInfo.TaiShushokuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class C_NKyRendoTaishokuInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NKyRendoTaishokuInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NKyRendoTaishokuInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoTaishokuInfoRow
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

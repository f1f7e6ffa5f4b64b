' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESHTBL2Data
    Inherits Global.System.Data.DataSet

    Private tableESHTBL2 As ESHTBL2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESHTBL2() As ESHTBL2DataTable
        Get
            Return Me.tableESHTBL2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESHTBL2Data = CType(MyBase.Clone(), NkyDataIkoESHTBL2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESHTBL2 = CType(MyBase.Tables("ESHTBL2"), ESHTBL2DataTable)
        If Me.tableESHTBL2 IsNot Nothing Then
            Me.tableESHTBL2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESHTBL2Data"
        Me.tableESHTBL2 = New ESHTBL2DataTable()
        MyBase.Tables.Add(Me.tableESHTBL2)
    End Sub

    Public Delegate Sub ESHTBL2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESHTBL2RowChangeEvent)

    Partial Public Class ESHTBL2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESHTBL2Row)

        Private columnHMANPERCENT As Global.System.Data.DataColumn

        Private columnSTANDARDREWARDMONTHLYSUM_UNDER As Global.System.Data.DataColumn

        Private columnSTANDARDREWARDMONTHLYSUM_UPPER As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESHTBL2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property HMANPERCENTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHMANPERCENT
            End Get
        End Property

        Public ReadOnly Property STANDARDREWARDMONTHLYSUM_UNDERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTANDARDREWARDMONTHLYSUM_UNDER
            End Get
        End Property

        Public ReadOnly Property STANDARDREWARDMONTHLYSUM_UPPERColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTANDARDREWARDMONTHLYSUM_UPPER
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESHTBL2Row
            Get
                Return CType(Me.Rows(index), ESHTBL2Row)
            End Get
        End Property

        Public Event ESHTBL2RowChanging As ESHTBL2RowChangeEventHandler

        Public Event ESHTBL2RowChanged As ESHTBL2RowChangeEventHandler

        Public Event ESHTBL2RowDeleting As ESHTBL2RowChangeEventHandler

        Public Event ESHTBL2RowDeleted As ESHTBL2RowChangeEventHandler

        Public Overloads Sub AddESHTBL2Row(ByVal row As ESHTBL2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddESHTBL2Row(ByVal pHMANPERCENT As String, ByVal pSTANDARDREWARDMONTHLYSUM_UNDER As String, ByVal pSTANDARDREWARDMONTHLYSUM_UPPER As String) As ESHTBL2Row
            Dim rowESHTBL2Row As ESHTBL2Row = CType(Me.NewRow(), ESHTBL2Row)
            rowESHTBL2Row.ItemArray = New Object() {pHMANPERCENT, pSTANDARDREWARDMONTHLYSUM_UNDER, pSTANDARDREWARDMONTHLYSUM_UPPER}
            Me.Rows.Add(rowESHTBL2Row)
            Return rowESHTBL2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESHTBL2DataTable = CType(MyBase.Clone(), ESHTBL2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESHTBL2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnHMANPERCENT = MyBase.Columns("HMANPERCENT")
            Me.columnSTANDARDREWARDMONTHLYSUM_UNDER = MyBase.Columns("STANDARDREWARDMONTHLYSUM_UNDER")
            Me.columnSTANDARDREWARDMONTHLYSUM_UPPER = MyBase.Columns("STANDARDREWARDMONTHLYSUM_UPPER")
        End Sub

        Private Sub InitClass()
            Me.columnHMANPERCENT = New Global.System.Data.DataColumn("HMANPERCENT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHMANPERCENT)
            Me.columnSTANDARDREWARDMONTHLYSUM_UNDER = New Global.System.Data.DataColumn("STANDARDREWARDMONTHLYSUM_UNDER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTANDARDREWARDMONTHLYSUM_UNDER)
            Me.columnSTANDARDREWARDMONTHLYSUM_UPPER = New Global.System.Data.DataColumn("STANDARDREWARDMONTHLYSUM_UPPER", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTANDARDREWARDMONTHLYSUM_UPPER)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,HMANPERCENT,HWOMANPERCENT,STANDARDREWARDMONTHLYSUM_UNDER,STANDARDREWARDMONTHLYSUM_UPPER,DAMY,YEAR,MONTH,DAY")
        End Sub

        Public Function NewESHTBL2Row() As ESHTBL2Row
            Return CType(Me.NewRow(), ESHTBL2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESHTBL2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESHTBL2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESHTBL2RowChanged(Me, New ESHTBL2RowChangeEvent(CType(e.Row, ESHTBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESHTBL2RowChanging(Me, New ESHTBL2RowChangeEvent(CType(e.Row, ESHTBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESHTBL2RowDeleted(Me, New ESHTBL2RowChangeEvent(CType(e.Row, ESHTBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESHTBL2RowDeleting(Me, New ESHTBL2RowChangeEvent(CType(e.Row, ESHTBL2Row), e.Action))
        End Sub

        Public Sub RemoveESHTBL2Row(ByVal row As ESHTBL2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESHTBL2Row
        Inherits Global.System.Data.DataRow

        Private tableESHTBL2 As ESHTBL2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESHTBL2 = CType(Me.Table, ESHTBL2DataTable)
        End Sub

        Public Property NHMANPERCENT() As Object
            Get
                Return Me(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName) = value
            End Set
        End Property

        Public Property HMANPERCENT() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSTANDARDREWARDMONTHLYSUM_UNDER() As Object
            Get
                Return Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName) = value
            End Set
        End Property

        Public Property STANDARDREWARDMONTHLYSUM_UNDER() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSTANDARDREWARDMONTHLYSUM_UPPER() As Object
            Get
                Return Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName) = value
            End Set
        End Property

        Public Property STANDARDREWARDMONTHLYSUM_UPPER() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsHMANPERCENTNull() As Boolean
            Return Me.IsNull(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName)
        End Function

        Public Sub SetHMANPERCENTNull()
            Me(Me.tableESHTBL2.HMANPERCENTColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSTANDARDREWARDMONTHLYSUM_UNDERNull() As Boolean
            Return Me.IsNull(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName)
        End Function

        Public Sub SetSTANDARDREWARDMONTHLYSUM_UNDERNull()
            Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UNDERColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSTANDARDREWARDMONTHLYSUM_UPPERNull() As Boolean
            Return Me.IsNull(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName)
        End Function

        Public Sub SetSTANDARDREWARDMONTHLYSUM_UPPERNull()
            Me(Me.tableESHTBL2.STANDARDREWARDMONTHLYSUM_UPPERColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class ESHTBL2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESHTBL2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESHTBL2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESHTBL2Row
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESCNAME2Data
    Inherits Global.System.Data.DataSet

    Private tableESCNAME2 As ESCNAME2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESCNAME2() As ESCNAME2DataTable
        Get
            Return Me.tableESCNAME2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESCNAME2Data = CType(MyBase.Clone(), NkyDataIkoESCNAME2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESCNAME2 = CType(MyBase.Tables("ESCNAME2"), ESCNAME2DataTable)
        If Me.tableESCNAME2 IsNot Nothing Then
            Me.tableESCNAME2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESCNAME2Data"
        Me.tableESCNAME2 = New ESCNAME2DataTable()
        MyBase.Tables.Add(Me.tableESCNAME2)
    End Sub

    Public Delegate Sub ESCNAME2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESCNAME2RowChangeEvent)

    Partial Public Class ESCNAME2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESCNAME2Row)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESCNAME2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESCNAME2Row
            Get
                Return CType(Me.Rows(index), ESCNAME2Row)
            End Get
        End Property

        Public Event ESCNAME2RowChanging As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowChanged As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowDeleting As ESCNAME2RowChangeEventHandler

        Public Event ESCNAME2RowDeleted As ESCNAME2RowChangeEventHandler

        Public Overloads Sub AddESCNAME2Row(ByVal row As ESCNAME2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESCNAME2DataTable = CType(MyBase.Clone(), ESCNAME2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESCNAME2DataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESCNAME2Row() As ESCNAME2Row
            Return CType(Me.NewRow(), ESCNAME2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESCNAME2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESCNAME2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESCNAME2RowChanged(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESCNAME2RowChanging(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESCNAME2RowDeleted(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESCNAME2RowDeleting(Me, New ESCNAME2RowChangeEvent(CType(e.Row, ESCNAME2Row), e.Action))
        End Sub

        Public Sub RemoveESCNAME2Row(ByVal row As ESCNAME2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESCNAME2Row
        Inherits Global.System.Data.DataRow

        Private tableESCNAME2 As ESCNAME2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESCNAME2 = CType(Me.Table, ESCNAME2DataTable)
        End Sub

    End Class

    Partial Public Class ESCNAME2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESCNAME2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESCNAME2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESCNAME2Row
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoSANTEI2Data
    Inherits Global.System.Data.DataSet

    Private tableSANTEI2 As SANTEI2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property SANTEI2() As SANTEI2DataTable
        Get
            Return Me.tableSANTEI2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoSANTEI2Data = CType(MyBase.Clone(), NkyDataIkoSANTEI2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableSANTEI2 = CType(MyBase.Tables("SANTEI2"), SANTEI2DataTable)
        If Me.tableSANTEI2 IsNot Nothing Then
            Me.tableSANTEI2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoSANTEI2Data"
        Me.tableSANTEI2 = New SANTEI2DataTable()
        MyBase.Tables.Add(Me.tableSANTEI2)
    End Sub

    Public Delegate Sub SANTEI2RowChangeEventHandler(ByVal sender As Object, ByVal e As SANTEI2RowChangeEvent)

    Partial Public Class SANTEI2DataTable
        Inherits Global.System.Data.TypedTableBase(Of SANTEI2Row)

        Public Sub New()
            MyBase.New()
            Me.TableName = "SANTEI2"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As SANTEI2Row
            Get
                Return CType(Me.Rows(index), SANTEI2Row)
            End Get
        End Property

        Public Event SANTEI2RowChanging As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowChanged As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowDeleting As SANTEI2RowChangeEventHandler

        Public Event SANTEI2RowDeleted As SANTEI2RowChangeEventHandler

        Public Overloads Sub AddSANTEI2Row(ByVal row As SANTEI2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SANTEI2DataTable = CType(MyBase.Clone(), SANTEI2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SANTEI2DataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewSANTEI2Row() As SANTEI2Row
            Return CType(Me.NewRow(), SANTEI2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SANTEI2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SANTEI2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SANTEI2RowChanged(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SANTEI2RowChanging(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SANTEI2RowDeleted(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SANTEI2RowDeleting(Me, New SANTEI2RowChangeEvent(CType(e.Row, SANTEI2Row), e.Action))
        End Sub

        Public Sub RemoveSANTEI2Row(ByVal row As SANTEI2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class SANTEI2Row
        Inherits Global.System.Data.DataRow

        Private tableSANTEI2 As SANTEI2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSANTEI2 = CType(Me.Table, SANTEI2DataTable)
        End Sub

    End Class

    Partial Public Class SANTEI2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As SANTEI2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As SANTEI2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SANTEI2Row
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

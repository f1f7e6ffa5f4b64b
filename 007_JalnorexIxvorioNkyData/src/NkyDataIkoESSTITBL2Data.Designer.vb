' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESSTITBL2Data
    Inherits Global.System.Data.DataSet

    Private tableESSTITBL2 As ESSTITBL2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESSTITBL2() As ESSTITBL2DataTable
        Get
            Return Me.tableESSTITBL2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESSTITBL2Data = CType(MyBase.Clone(), NkyDataIkoESSTITBL2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESSTITBL2 = CType(MyBase.Tables("ESSTITBL2"), ESSTITBL2DataTable)
        If Me.tableESSTITBL2 IsNot Nothing Then
            Me.tableESSTITBL2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESSTITBL2Data"
        Me.tableESSTITBL2 = New ESSTITBL2DataTable()
        MyBase.Tables.Add(Me.tableESSTITBL2)
    End Sub

    Public Delegate Sub ESSTITBL2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESSTITBL2RowChangeEvent)

    Partial Public Class ESSTITBL2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESSTITBL2Row)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESSTITBL2"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESSTITBL2Row
            Get
                Return CType(Me.Rows(index), ESSTITBL2Row)
            End Get
        End Property

        Public Event ESSTITBL2RowChanging As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowChanged As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowDeleting As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowDeleted As ESSTITBL2RowChangeEventHandler

        Public Overloads Sub AddESSTITBL2Row(ByVal row As ESSTITBL2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESSTITBL2DataTable = CType(MyBase.Clone(), ESSTITBL2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESSTITBL2DataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESSTITBL2Row() As ESSTITBL2Row
            Return CType(Me.NewRow(), ESSTITBL2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESSTITBL2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESSTITBL2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESSTITBL2RowChanged(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESSTITBL2RowChanging(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESSTITBL2RowDeleted(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESSTITBL2RowDeleting(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Public Sub RemoveESSTITBL2Row(ByVal row As ESSTITBL2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESSTITBL2Row
        Inherits Global.System.Data.DataRow

        Private tableESSTITBL2 As ESSTITBL2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESSTITBL2 = CType(Me.Table, ESSTITBL2DataTable)
        End Sub

    End Class

    Partial Public Class ESSTITBL2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESSTITBL2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESSTITBL2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESSTITBL2Row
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

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESSYOYO2Data
    Inherits Global.System.Data.DataSet

    Private tableESSYOYO2 As ESSYOYO2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESSYOYO2() As ESSYOYO2DataTable
        Get
            Return Me.tableESSYOYO2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESSYOYO2Data = CType(MyBase.Clone(), NkyDataIkoESSYOYO2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESSYOYO2 = CType(MyBase.Tables("ESSYOYO2"), ESSYOYO2DataTable)
        If Me.tableESSYOYO2 IsNot Nothing Then
            Me.tableESSYOYO2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESSYOYO2Data"
        Me.tableESSYOYO2 = New ESSYOYO2DataTable()
        MyBase.Tables.Add(Me.tableESSYOYO2)
    End Sub

    Public Delegate Sub ESSYOYO2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESSYOYO2RowChangeEvent)

    Partial Public Class ESSYOYO2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESSYOYO2Row)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESSYOYO2"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESSYOYO2Row
            Get
                Return CType(Me.Rows(index), ESSYOYO2Row)
            End Get
        End Property

        Public Event ESSYOYO2RowChanging As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowChanged As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowDeleting As ESSYOYO2RowChangeEventHandler

        Public Event ESSYOYO2RowDeleted As ESSYOYO2RowChangeEventHandler

        Public Overloads Sub AddESSYOYO2Row(ByVal row As ESSYOYO2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESSYOYO2DataTable = CType(MyBase.Clone(), ESSYOYO2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESSYOYO2DataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESSYOYO2Row() As ESSYOYO2Row
            Return CType(Me.NewRow(), ESSYOYO2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESSYOYO2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESSYOYO2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESSYOYO2RowChanged(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESSYOYO2RowChanging(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESSYOYO2RowDeleted(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESSYOYO2RowDeleting(Me, New ESSYOYO2RowChangeEvent(CType(e.Row, ESSYOYO2Row), e.Action))
        End Sub

        Public Sub RemoveESSYOYO2Row(ByVal row As ESSYOYO2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESSYOYO2Row
        Inherits Global.System.Data.DataRow

        Private tableESSYOYO2 As ESSYOYO2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESSYOYO2 = CType(Me.Table, ESSYOYO2DataTable)
        End Sub

    End Class

    Partial Public Class ESSYOYO2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESSYOYO2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESSYOYO2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESSYOYO2Row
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

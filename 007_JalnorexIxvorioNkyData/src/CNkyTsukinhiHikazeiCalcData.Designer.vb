' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CNkyTsukinhiHikazeiCalcData
    Inherits Global.System.Data.DataSet

    Private tableC_NkyTsukinhiHikazeiCalc As C_NkyTsukinhiHikazeiCalcDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property C_NkyTsukinhiHikazeiCalc() As C_NkyTsukinhiHikazeiCalcDataTable
        Get
            Return Me.tableC_NkyTsukinhiHikazeiCalc
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CNkyTsukinhiHikazeiCalcData = CType(MyBase.Clone(), CNkyTsukinhiHikazeiCalcData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableC_NkyTsukinhiHikazeiCalc = CType(MyBase.Tables("C_NkyTsukinhiHikazeiCalc"), C_NkyTsukinhiHikazeiCalcDataTable)
        If Me.tableC_NkyTsukinhiHikazeiCalc IsNot Nothing Then
            Me.tableC_NkyTsukinhiHikazeiCalc.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CNkyTsukinhiHikazeiCalcData"
        Me.tableC_NkyTsukinhiHikazeiCalc = New C_NkyTsukinhiHikazeiCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyTsukinhiHikazeiCalc)
    End Sub

    Public Delegate Sub C_NkyTsukinhiHikazeiCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyTsukinhiHikazeiCalcRowChangeEvent)

    Partial Public Class C_NkyTsukinhiHikazeiCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyTsukinhiHikazeiCalcRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyTsukinhiHikazeiCalc"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NkyTsukinhiHikazeiCalcRow
            Get
                Return CType(Me.Rows(index), C_NkyTsukinhiHikazeiCalcRow)
            End Get
        End Property

        Public Event C_NkyTsukinhiHikazeiCalcRowChanging As C_NkyTsukinhiHikazeiCalcRowChangeEventHandler

        Public Event C_NkyTsukinhiHikazeiCalcRowChanged As C_NkyTsukinhiHikazeiCalcRowChangeEventHandler

        Public Event C_NkyTsukinhiHikazeiCalcRowDeleting As C_NkyTsukinhiHikazeiCalcRowChangeEventHandler

        Public Event C_NkyTsukinhiHikazeiCalcRowDeleted As C_NkyTsukinhiHikazeiCalcRowChangeEventHandler

        Public Overloads Sub AddC_NkyTsukinhiHikazeiCalcRow(ByVal row As C_NkyTsukinhiHikazeiCalcRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyTsukinhiHikazeiCalcDataTable = CType(MyBase.Clone(), C_NkyTsukinhiHikazeiCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyTsukinhiHikazeiCalcDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewC_NkyTsukinhiHikazeiCalcRow() As C_NkyTsukinhiHikazeiCalcRow
            Return CType(Me.NewRow(), C_NkyTsukinhiHikazeiCalcRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyTsukinhiHikazeiCalcRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyTsukinhiHikazeiCalcRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NkyTsukinhiHikazeiCalcRowChanged(Me, New C_NkyTsukinhiHikazeiCalcRowChangeEvent(CType(e.Row, C_NkyTsukinhiHikazeiCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NkyTsukinhiHikazeiCalcRowChanging(Me, New C_NkyTsukinhiHikazeiCalcRowChangeEvent(CType(e.Row, C_NkyTsukinhiHikazeiCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NkyTsukinhiHikazeiCalcRowDeleted(Me, New C_NkyTsukinhiHikazeiCalcRowChangeEvent(CType(e.Row, C_NkyTsukinhiHikazeiCalcRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NkyTsukinhiHikazeiCalcRowDeleting(Me, New C_NkyTsukinhiHikazeiCalcRowChangeEvent(CType(e.Row, C_NkyTsukinhiHikazeiCalcRow), e.Action))
        End Sub

        Public Sub RemoveC_NkyTsukinhiHikazeiCalcRow(ByVal row As C_NkyTsukinhiHikazeiCalcRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class C_NkyTsukinhiHikazeiCalcRow
        Inherits Global.System.Data.DataRow

        Private tableC_NkyTsukinhiHikazeiCalc As C_NkyTsukinhiHikazeiCalcDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyTsukinhiHikazeiCalc = CType(Me.Table, C_NkyTsukinhiHikazeiCalcDataTable)
        End Sub

    End Class

    Partial Public Class C_NkyTsukinhiHikazeiCalcRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NkyTsukinhiHikazeiCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As C_NkyTsukinhiHikazeiCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NkyTsukinhiHikazeiCalcRow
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

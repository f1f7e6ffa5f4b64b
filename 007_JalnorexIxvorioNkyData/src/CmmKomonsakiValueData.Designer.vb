' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class CmmKomonsakiValueData
    Inherits Global.System.Data.DataSet

    Private tableM_CmmKomonsakiValue As M_CmmKomonsakiValueDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_CmmKomonsakiValue() As M_CmmKomonsakiValueDataTable
        Get
            Return Me.tableM_CmmKomonsakiValue
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CmmKomonsakiValueData = CType(MyBase.Clone(), CmmKomonsakiValueData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_CmmKomonsakiValue = CType(MyBase.Tables("M_CmmKomonsakiValue"), M_CmmKomonsakiValueDataTable)
        If Me.tableM_CmmKomonsakiValue IsNot Nothing Then
            Me.tableM_CmmKomonsakiValue.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "CmmKomonsakiValueData"
        Me.tableM_CmmKomonsakiValue = New M_CmmKomonsakiValueDataTable()
        MyBase.Tables.Add(Me.tableM_CmmKomonsakiValue)
    End Sub

    Public Delegate Sub M_CmmKomonsakiValueRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiValueRowChangeEvent)

    Partial Public Class M_CmmKomonsakiValueDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiValueRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_CmmKomonsakiValue"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiValueRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiValueRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiValueRowChanging As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowChanged As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowDeleting As M_CmmKomonsakiValueRowChangeEventHandler

        Public Event M_CmmKomonsakiValueRowDeleted As M_CmmKomonsakiValueRowChangeEventHandler

        Public Overloads Sub AddM_CmmKomonsakiValueRow(ByVal row As M_CmmKomonsakiValueRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiValueDataTable = CType(MyBase.Clone(), M_CmmKomonsakiValueDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiValueDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewM_CmmKomonsakiValueRow() As M_CmmKomonsakiValueRow
            Return CType(Me.NewRow(), M_CmmKomonsakiValueRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_CmmKomonsakiValueRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_CmmKomonsakiValueRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_CmmKomonsakiValueRowChanged(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_CmmKomonsakiValueRowChanging(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_CmmKomonsakiValueRowDeleted(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_CmmKomonsakiValueRowDeleting(Me, New M_CmmKomonsakiValueRowChangeEvent(CType(e.Row, M_CmmKomonsakiValueRow), e.Action))
        End Sub

        Public Sub RemoveM_CmmKomonsakiValueRow(ByVal row As M_CmmKomonsakiValueRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiValueRow
        Inherits Global.System.Data.DataRow

        Private tableM_CmmKomonsakiValue As M_CmmKomonsakiValueDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_CmmKomonsakiValue = CType(Me.Table, M_CmmKomonsakiValueDataTable)
        End Sub

    End Class

    Partial Public Class M_CmmKomonsakiValueRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_CmmKomonsakiValueRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_CmmKomonsakiValueRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiValueRow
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

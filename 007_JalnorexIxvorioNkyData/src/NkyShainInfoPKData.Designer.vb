' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainInfoPKData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainInfoPK As M_NkyShainInfoPKDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainInfoPK() As M_NkyShainInfoPKDataTable
        Get
            Return Me.tableM_NkyShainInfoPK
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainInfoPKData = CType(MyBase.Clone(), NkyShainInfoPKData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainInfoPK = CType(MyBase.Tables("M_NkyShainInfoPK"), M_NkyShainInfoPKDataTable)
        If Me.tableM_NkyShainInfoPK IsNot Nothing Then
            Me.tableM_NkyShainInfoPK.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainInfoPKData"
        Me.tableM_NkyShainInfoPK = New M_NkyShainInfoPKDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainInfoPK)
    End Sub

    Public Delegate Sub M_NkyShainInfoPKRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainInfoPKRowChangeEvent)

    Partial Public Class M_NkyShainInfoPKDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainInfoPKRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainInfoPK"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainInfoPKRow
            Get
                Return CType(Me.Rows(index), M_NkyShainInfoPKRow)
            End Get
        End Property

        Public Event M_NkyShainInfoPKRowChanging As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowChanged As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowDeleting As M_NkyShainInfoPKRowChangeEventHandler

        Public Event M_NkyShainInfoPKRowDeleted As M_NkyShainInfoPKRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainInfoPKRow(ByVal row As M_NkyShainInfoPKRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainInfoPKDataTable = CType(MyBase.Clone(), M_NkyShainInfoPKDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainInfoPKDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewM_NkyShainInfoPKRow() As M_NkyShainInfoPKRow
            Return CType(Me.NewRow(), M_NkyShainInfoPKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainInfoPKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainInfoPKRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainInfoPKRowChanged(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainInfoPKRowChanging(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainInfoPKRowDeleted(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainInfoPKRowDeleting(Me, New M_NkyShainInfoPKRowChangeEvent(CType(e.Row, M_NkyShainInfoPKRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainInfoPKRow(ByVal row As M_NkyShainInfoPKRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoPKRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainInfoPK As M_NkyShainInfoPKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainInfoPK = CType(Me.Table, M_NkyShainInfoPKDataTable)
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoPKRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainInfoPKRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainInfoPKRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainInfoPKRow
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

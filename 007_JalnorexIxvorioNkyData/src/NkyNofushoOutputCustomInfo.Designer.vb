' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyNofushoOutputCustomInfo
    Inherits Global.System.Data.DataSet

    Private tableNofusyoKubun As NofusyoKubunDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property NofusyoKubun() As NofusyoKubunDataTable
        Get
            Return Me.tableNofusyoKubun
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyNofushoOutputCustomInfo = CType(MyBase.Clone(), NkyNofushoOutputCustomInfo)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableNofusyoKubun = CType(MyBase.Tables("NofusyoKubun"), NofusyoKubunDataTable)
        If Me.tableNofusyoKubun IsNot Nothing Then
            Me.tableNofusyoKubun.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyNofushoOutputCustomInfo"
        Me.tableNofusyoKubun = New NofusyoKubunDataTable()
        MyBase.Tables.Add(Me.tableNofusyoKubun)
    End Sub

    Public Delegate Sub NofusyoKubunRowChangeEventHandler(ByVal sender As Object, ByVal e As NofusyoKubunRowChangeEvent)

    Partial Public Class NofusyoKubunDataTable
        Inherits Global.System.Data.TypedTableBase(Of NofusyoKubunRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "NofusyoKubun"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As NofusyoKubunRow
            Get
                Return CType(Me.Rows(index), NofusyoKubunRow)
            End Get
        End Property

        Public Event NofusyoKubunRowChanging As NofusyoKubunRowChangeEventHandler

        Public Event NofusyoKubunRowChanged As NofusyoKubunRowChangeEventHandler

        Public Event NofusyoKubunRowDeleting As NofusyoKubunRowChangeEventHandler

        Public Event NofusyoKubunRowDeleted As NofusyoKubunRowChangeEventHandler

        Public Overloads Sub AddNofusyoKubunRow(ByVal row As NofusyoKubunRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NofusyoKubunDataTable = CType(MyBase.Clone(), NofusyoKubunDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NofusyoKubunDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewNofusyoKubunRow() As NofusyoKubunRow
            Return CType(Me.NewRow(), NofusyoKubunRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NofusyoKubunRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NofusyoKubunRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent NofusyoKubunRowChanged(Me, New NofusyoKubunRowChangeEvent(CType(e.Row, NofusyoKubunRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent NofusyoKubunRowChanging(Me, New NofusyoKubunRowChangeEvent(CType(e.Row, NofusyoKubunRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent NofusyoKubunRowDeleted(Me, New NofusyoKubunRowChangeEvent(CType(e.Row, NofusyoKubunRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent NofusyoKubunRowDeleting(Me, New NofusyoKubunRowChangeEvent(CType(e.Row, NofusyoKubunRow), e.Action))
        End Sub

        Public Sub RemoveNofusyoKubunRow(ByVal row As NofusyoKubunRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class NofusyoKubunRow
        Inherits Global.System.Data.DataRow

        Private tableNofusyoKubun As NofusyoKubunDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNofusyoKubun = CType(Me.Table, NofusyoKubunDataTable)
        End Sub

    End Class

    Partial Public Class NofusyoKubunRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As NofusyoKubunRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As NofusyoKubunRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As NofusyoKubunRow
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

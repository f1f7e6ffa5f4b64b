' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESIMASTData
    Inherits Global.System.Data.DataSet

    Private tableESIMAST As ESIMASTDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESIMAST() As ESIMASTDataTable
        Get
            Return Me.tableESIMAST
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESIMASTData = CType(MyBase.Clone(), NkyDataIkoESIMASTData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESIMAST = CType(MyBase.Tables("ESIMAST"), ESIMASTDataTable)
        If Me.tableESIMAST IsNot Nothing Then
            Me.tableESIMAST.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESIMASTData"
        Me.tableESIMAST = New ESIMASTDataTable()
        MyBase.Tables.Add(Me.tableESIMAST)
    End Sub

    Public Delegate Sub ESIMASTRowChangeEventHandler(ByVal sender As Object, ByVal e As ESIMASTRowChangeEvent)

    Partial Public Class ESIMASTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ESIMASTRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESIMAST"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESIMASTRow
            Get
                Return CType(Me.Rows(index), ESIMASTRow)
            End Get
        End Property

        Public Event ESIMASTRowChanging As ESIMASTRowChangeEventHandler

        Public Event ESIMASTRowChanged As ESIMASTRowChangeEventHandler

        Public Event ESIMASTRowDeleting As ESIMASTRowChangeEventHandler

        Public Event ESIMASTRowDeleted As ESIMASTRowChangeEventHandler

        Public Overloads Sub AddESIMASTRow(ByVal row As ESIMASTRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESIMASTDataTable = CType(MyBase.Clone(), ESIMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESIMASTDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESIMASTRow() As ESIMASTRow
            Return CType(Me.NewRow(), ESIMASTRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESIMASTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESIMASTRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESIMASTRowChanged(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESIMASTRowChanging(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESIMASTRowDeleted(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESIMASTRowDeleting(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
        End Sub

        Public Sub RemoveESIMASTRow(ByVal row As ESIMASTRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESIMASTRow
        Inherits Global.System.Data.DataRow

        Private tableESIMAST As ESIMASTDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESIMAST = CType(Me.Table, ESIMASTDataTable)
        End Sub

    End Class

    Partial Public Class ESIMASTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESIMASTRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESIMASTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESIMASTRow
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

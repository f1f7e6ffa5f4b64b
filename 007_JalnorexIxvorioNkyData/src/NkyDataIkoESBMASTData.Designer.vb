' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESBMASTData
    Inherits Global.System.Data.DataSet

    Private tableESBMAST As ESBMASTDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESBMAST() As ESBMASTDataTable
        Get
            Return Me.tableESBMAST
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESBMASTData = CType(MyBase.Clone(), NkyDataIkoESBMASTData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESBMAST = CType(MyBase.Tables("ESBMAST"), ESBMASTDataTable)
        If Me.tableESBMAST IsNot Nothing Then
            Me.tableESBMAST.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESBMASTData"
        Me.tableESBMAST = New ESBMASTDataTable()
        MyBase.Tables.Add(Me.tableESBMAST)
    End Sub

    Public Delegate Sub ESBMASTRowChangeEventHandler(ByVal sender As Object, ByVal e As ESBMASTRowChangeEvent)

    Partial Public Class ESBMASTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ESBMASTRow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESBMAST"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESBMASTRow
            Get
                Return CType(Me.Rows(index), ESBMASTRow)
            End Get
        End Property

        Public Event ESBMASTRowChanging As ESBMASTRowChangeEventHandler

        Public Event ESBMASTRowChanged As ESBMASTRowChangeEventHandler

        Public Event ESBMASTRowDeleting As ESBMASTRowChangeEventHandler

        Public Event ESBMASTRowDeleted As ESBMASTRowChangeEventHandler

        Public Overloads Sub AddESBMASTRow(ByVal row As ESBMASTRow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESBMASTDataTable = CType(MyBase.Clone(), ESBMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESBMASTDataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESBMASTRow() As ESBMASTRow
            Return CType(Me.NewRow(), ESBMASTRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESBMASTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESBMASTRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESBMASTRowChanged(Me, New ESBMASTRowChangeEvent(CType(e.Row, ESBMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESBMASTRowChanging(Me, New ESBMASTRowChangeEvent(CType(e.Row, ESBMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESBMASTRowDeleted(Me, New ESBMASTRowChangeEvent(CType(e.Row, ESBMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESBMASTRowDeleting(Me, New ESBMASTRowChangeEvent(CType(e.Row, ESBMASTRow), e.Action))
        End Sub

        Public Sub RemoveESBMASTRow(ByVal row As ESBMASTRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESBMASTRow
        Inherits Global.System.Data.DataRow

        Private tableESBMAST As ESBMASTDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESBMAST = CType(Me.Table, ESBMASTDataTable)
        End Sub

    End Class

    Partial Public Class ESBMASTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESBMASTRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESBMASTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESBMASTRow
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

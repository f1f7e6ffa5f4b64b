' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESBKOZAData
    Inherits Global.System.Data.DataSet

    Private tableESBKOZA As ESBKOZADataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESBKOZA() As ESBKOZADataTable
        Get
            Return Me.tableESBKOZA
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESBKOZAData = CType(MyBase.Clone(), NkyDataIkoESBKOZAData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESBKOZA = CType(MyBase.Tables("ESBKOZA"), ESBKOZADataTable)
        If Me.tableESBKOZA IsNot Nothing Then
            Me.tableESBKOZA.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESBKOZAData"
        Me.tableESBKOZA = New ESBKOZADataTable()
        MyBase.Tables.Add(Me.tableESBKOZA)
    End Sub

    Public Delegate Sub ESBKOZARowChangeEventHandler(ByVal sender As Object, ByVal e As ESBKOZARowChangeEvent)

    Partial Public Class ESBKOZADataTable
        Inherits Global.System.Data.TypedTableBase(Of ESBKOZARow)

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESBKOZA"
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

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESBKOZARow
            Get
                Return CType(Me.Rows(index), ESBKOZARow)
            End Get
        End Property

        Public Event ESBKOZARowChanging As ESBKOZARowChangeEventHandler

        Public Event ESBKOZARowChanged As ESBKOZARowChangeEventHandler

        Public Event ESBKOZARowDeleting As ESBKOZARowChangeEventHandler

        Public Event ESBKOZARowDeleted As ESBKOZARowChangeEventHandler

        Public Overloads Sub AddESBKOZARow(ByVal row As ESBKOZARow)
            Me.Rows.Add(row)
        End Sub

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESBKOZADataTable = CType(MyBase.Clone(), ESBKOZADataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESBKOZADataTable()
        End Function

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Public Function NewESBKOZARow() As ESBKOZARow
            Return CType(Me.NewRow(), ESBKOZARow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESBKOZARow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESBKOZARow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESBKOZARowChanged(Me, New ESBKOZARowChangeEvent(CType(e.Row, ESBKOZARow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESBKOZARowChanging(Me, New ESBKOZARowChangeEvent(CType(e.Row, ESBKOZARow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESBKOZARowDeleted(Me, New ESBKOZARowChangeEvent(CType(e.Row, ESBKOZARow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESBKOZARowDeleting(Me, New ESBKOZARowChangeEvent(CType(e.Row, ESBKOZARow), e.Action))
        End Sub

        Public Sub RemoveESBKOZARow(ByVal row As ESBKOZARow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESBKOZARow
        Inherits Global.System.Data.DataRow

        Private tableESBKOZA As ESBKOZADataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESBKOZA = CType(Me.Table, ESBKOZADataTable)
        End Sub

    End Class

    Partial Public Class ESBKOZARowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESBKOZARow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESBKOZARow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESBKOZARow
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

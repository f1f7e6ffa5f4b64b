' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESVMASTData
    Inherits Global.System.Data.DataSet

    Private tableESVMAST As ESVMASTDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESVMAST() As ESVMASTDataTable
        Get
            Return Me.tableESVMAST
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESVMASTData = CType(MyBase.Clone(), NkyDataIkoESVMASTData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESVMAST = CType(MyBase.Tables("ESVMAST"), ESVMASTDataTable)
        If Me.tableESVMAST IsNot Nothing Then
            Me.tableESVMAST.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESVMASTData"
        Me.tableESVMAST = New ESVMASTDataTable()
        MyBase.Tables.Add(Me.tableESVMAST)
    End Sub

    Public Delegate Sub ESVMASTRowChangeEventHandler(ByVal sender As Object, ByVal e As ESVMASTRowChangeEvent)

    Partial Public Class ESVMASTDataTable
        Inherits Global.System.Data.TypedTableBase(Of ESVMASTRow)

        Private columnCODE As Global.System.Data.DataColumn

        Private columnNAME As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESVMAST"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE
            End Get
        End Property

        Public ReadOnly Property NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAME
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESVMASTRow
            Get
                Return CType(Me.Rows(index), ESVMASTRow)
            End Get
        End Property

        Public Event ESVMASTRowChanging As ESVMASTRowChangeEventHandler

        Public Event ESVMASTRowChanged As ESVMASTRowChangeEventHandler

        Public Event ESVMASTRowDeleting As ESVMASTRowChangeEventHandler

        Public Event ESVMASTRowDeleted As ESVMASTRowChangeEventHandler

        Public Overloads Sub AddESVMASTRow(ByVal row As ESVMASTRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddESVMASTRow(ByVal pCODE As String, ByVal pNAME As String) As ESVMASTRow
            Dim rowESVMASTRow As ESVMASTRow = CType(Me.NewRow(), ESVMASTRow)
            rowESVMASTRow.ItemArray = New Object() {pCODE, pNAME}
            Me.Rows.Add(rowESVMASTRow)
            Return rowESVMASTRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESVMASTDataTable = CType(MyBase.Clone(), ESVMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESVMASTDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnNAME = MyBase.Columns("NAME")
        End Sub

        Private Sub InitClass()
            Me.columnCODE = New Global.System.Data.DataColumn("CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE)
            Me.columnNAME = New Global.System.Data.DataColumn("NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,CODE,NAME,DAMI")
        End Sub

        Public Function NewESVMASTRow() As ESVMASTRow
            Return CType(Me.NewRow(), ESVMASTRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESVMASTRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESVMASTRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESVMASTRowChanged(Me, New ESVMASTRowChangeEvent(CType(e.Row, ESVMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESVMASTRowChanging(Me, New ESVMASTRowChangeEvent(CType(e.Row, ESVMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESVMASTRowDeleted(Me, New ESVMASTRowChangeEvent(CType(e.Row, ESVMASTRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESVMASTRowDeleting(Me, New ESVMASTRowChangeEvent(CType(e.Row, ESVMASTRow), e.Action))
        End Sub

        Public Sub RemoveESVMASTRow(ByVal row As ESVMASTRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESVMASTRow
        Inherits Global.System.Data.DataRow

        Private tableESVMAST As ESVMASTDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESVMAST = CType(Me.Table, ESVMASTDataTable)
        End Sub

        Public Property NCODE() As Object
            Get
                Return Me(Me.tableESVMAST.CODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESVMAST.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property CODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESVMAST.CODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESVMAST.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNAME() As Object
            Get
                Return Me(Me.tableESVMAST.NAMEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESVMAST.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESVMAST.NAMEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESVMAST.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsCODENull() As Boolean
            Return Me.IsNull(Me.tableESVMAST.CODEColumn.ColumnName)
        End Function

        Public Sub SetCODENull()
            Me(Me.tableESVMAST.CODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableESVMAST.NAMEColumn.ColumnName)
        End Function

        Public Sub SetNAMENull()
            Me(Me.tableESVMAST.NAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class ESVMASTRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESVMASTRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESVMASTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESVMASTRow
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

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

        Private columnGCODE As Global.System.Data.DataColumn

        Private columnGNAME1 As Global.System.Data.DataColumn

        Private columnGNAME2 As Global.System.Data.DataColumn

        Private columnGNAMEKANA1 As Global.System.Data.DataColumn

        Private columnGNAMEKANA2 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESBMAST"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property GCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGCODE
            End Get
        End Property

        Public ReadOnly Property GNAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGNAME1
            End Get
        End Property

        Public ReadOnly Property GNAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGNAME2
            End Get
        End Property

        Public ReadOnly Property GNAMEKANA1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGNAMEKANA1
            End Get
        End Property

        Public ReadOnly Property GNAMEKANA2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGNAMEKANA2
            End Get
        End Property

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

        Public Overloads Function AddESBMASTRow(ByVal pGCODE As String, ByVal pGNAME1 As String, ByVal pGNAME2 As String, ByVal pGNAMEKANA1 As String, ByVal pGNAMEKANA2 As String) As ESBMASTRow
            Dim rowESBMASTRow As ESBMASTRow = CType(Me.NewRow(), ESBMASTRow)
            rowESBMASTRow.ItemArray = New Object() {pGCODE, pGNAME1, pGNAME2, pGNAMEKANA1, pGNAMEKANA2}
            Me.Rows.Add(rowESBMASTRow)
            Return rowESBMASTRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESBMASTDataTable = CType(MyBase.Clone(), ESBMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESBMASTDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnGCODE = MyBase.Columns("GCODE")
            Me.columnGNAME1 = MyBase.Columns("GNAME1")
            Me.columnGNAME2 = MyBase.Columns("GNAME2")
            Me.columnGNAMEKANA1 = MyBase.Columns("GNAMEKANA1")
            Me.columnGNAMEKANA2 = MyBase.Columns("GNAMEKANA2")
        End Sub

        Private Sub InitClass()
            Me.columnGCODE = New Global.System.Data.DataColumn("GCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGCODE)
            Me.columnGNAME1 = New Global.System.Data.DataColumn("GNAME1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGNAME1)
            Me.columnGNAME2 = New Global.System.Data.DataColumn("GNAME2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGNAME2)
            Me.columnGNAMEKANA1 = New Global.System.Data.DataColumn("GNAMEKANA1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGNAMEKANA1)
            Me.columnGNAMEKANA2 = New Global.System.Data.DataColumn("GNAMEKANA2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGNAMEKANA2)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,GCODE,GNAME1,GNAMEKANA1,GNAME2,GNAMEKANA2")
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

        Public Property NGCODE() As Object
            Get
                Return Me(Me.tableESBMAST.GCODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBMAST.GCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property GCODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBMAST.GCODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBMAST.GCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NGNAME1() As Object
            Get
                Return Me(Me.tableESBMAST.GNAME1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBMAST.GNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property GNAME1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBMAST.GNAME1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBMAST.GNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property NGNAME2() As Object
            Get
                Return Me(Me.tableESBMAST.GNAME2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBMAST.GNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property GNAME2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBMAST.GNAME2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBMAST.GNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property NGNAMEKANA1() As Object
            Get
                Return Me(Me.tableESBMAST.GNAMEKANA1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBMAST.GNAMEKANA1Column.ColumnName) = value
            End Set
        End Property

        Public Property GNAMEKANA1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBMAST.GNAMEKANA1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBMAST.GNAMEKANA1Column.ColumnName) = value
            End Set
        End Property

        Public Property NGNAMEKANA2() As Object
            Get
                Return Me(Me.tableESBMAST.GNAMEKANA2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBMAST.GNAMEKANA2Column.ColumnName) = value
            End Set
        End Property

        Public Property GNAMEKANA2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBMAST.GNAMEKANA2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBMAST.GNAMEKANA2Column.ColumnName) = value
            End Set
        End Property

        Public Function IsGCODENull() As Boolean
            Return Me.IsNull(Me.tableESBMAST.GCODEColumn.ColumnName)
        End Function

        Public Sub SetGCODENull()
            Me(Me.tableESBMAST.GCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGNAME1Null() As Boolean
            Return Me.IsNull(Me.tableESBMAST.GNAME1Column.ColumnName)
        End Function

        Public Sub SetGNAME1Null()
            Me(Me.tableESBMAST.GNAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGNAME2Null() As Boolean
            Return Me.IsNull(Me.tableESBMAST.GNAME2Column.ColumnName)
        End Function

        Public Sub SetGNAME2Null()
            Me(Me.tableESBMAST.GNAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGNAMEKANA1Null() As Boolean
            Return Me.IsNull(Me.tableESBMAST.GNAMEKANA1Column.ColumnName)
        End Function

        Public Sub SetGNAMEKANA1Null()
            Me(Me.tableESBMAST.GNAMEKANA1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGNAMEKANA2Null() As Boolean
            Return Me.IsNull(Me.tableESBMAST.GNAMEKANA2Column.ColumnName)
        End Function

        Public Sub SetGNAMEKANA2Null()
            Me(Me.tableESBMAST.GNAMEKANA2Column.ColumnName) = Global.System.Convert.DBNull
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

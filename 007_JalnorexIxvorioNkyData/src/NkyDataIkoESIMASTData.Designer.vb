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

        Private columnCODE As Global.System.Data.DataColumn

        Private columnFUSYUROKBN As Global.System.Data.DataColumn

        Private columnNAME As Global.System.Data.DataColumn

        Private columnZANGYOKBN As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESIMAST"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property CODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCODE
            End Get
        End Property

        Public ReadOnly Property FUSYUROKBNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYUROKBN
            End Get
        End Property

        Public ReadOnly Property NAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAME
            End Get
        End Property

        Public ReadOnly Property ZANGYOKBNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANGYOKBN
            End Get
        End Property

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

        Public Overloads Function AddESIMASTRow(ByVal pCODE As String, ByVal pFUSYUROKBN As String, ByVal pNAME As String, ByVal pZANGYOKBN As String) As ESIMASTRow
            Dim rowESIMASTRow As ESIMASTRow = CType(Me.NewRow(), ESIMASTRow)
            rowESIMASTRow.ItemArray = New Object() {pCODE, pFUSYUROKBN, pNAME, pZANGYOKBN}
            Me.Rows.Add(rowESIMASTRow)
            Return rowESIMASTRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESIMASTDataTable = CType(MyBase.Clone(), ESIMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESIMASTDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnFUSYUROKBN = MyBase.Columns("FUSYUROKBN")
            Me.columnNAME = MyBase.Columns("NAME")
            Me.columnZANGYOKBN = MyBase.Columns("ZANGYOKBN")
        End Sub

        Private Sub InitClass()
            Me.columnCODE = New Global.System.Data.DataColumn("CODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE)
            Me.columnFUSYUROKBN = New Global.System.Data.DataColumn("FUSYUROKBN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYUROKBN)
            Me.columnNAME = New Global.System.Data.DataColumn("NAME", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            Me.columnZANGYOKBN = New Global.System.Data.DataColumn("ZANGYOKBN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZANGYOKBN)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,CODE,NAME,ZANGYOKBN,FUSYUROKBN,DAMY1")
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

        Public Property NCODE() As Object
            Get
                Return Me(Me.tableESIMAST.CODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESIMAST.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property CODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESIMAST.CODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESIMAST.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFUSYUROKBN() As Object
            Get
                Return Me(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property FUSYUROKBN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNAME() As Object
            Get
                Return Me(Me.tableESIMAST.NAMEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESIMAST.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESIMAST.NAMEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESIMAST.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZANGYOKBN() As Object
            Get
                Return Me(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZANGYOKBN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsCODENull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.CODEColumn.ColumnName)
        End Function

        Public Sub SetCODENull()
            Me(Me.tableESIMAST.CODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsFUSYUROKBNNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName)
        End Function

        Public Sub SetFUSYUROKBNNull()
            Me(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.NAMEColumn.ColumnName)
        End Function

        Public Sub SetNAMENull()
            Me(Me.tableESIMAST.NAMEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZANGYOKBNNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName)
        End Function

        Public Sub SetZANGYOKBNNull()
            Me(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = Global.System.Convert.DBNull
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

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

        Private columnBANKCODE As Global.System.Data.DataColumn

        Private columnCAMPANYNUM As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnKOZANUM As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnYOKINKBN As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESBKOZA"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property BANKCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBANKCODE
            End Get
        End Property

        Public ReadOnly Property CAMPANYNUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCAMPANYNUM
            End Get
        End Property

        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property KOZANUMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZANUM
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Public ReadOnly Property YOKINKBNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOKINKBN
            End Get
        End Property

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

        Public Overloads Function AddESBKOZARow(ByVal pBANKCODE As String, ByVal pCAMPANYNUM As String, ByVal pJimushoID As String, ByVal pKOZANUM As String, ByVal pNaibuID As Integer, ByVal pYOKINKBN As String) As ESBKOZARow
            Dim rowESBKOZARow As ESBKOZARow = CType(Me.NewRow(), ESBKOZARow)
            rowESBKOZARow.ItemArray = New Object() {pBANKCODE, pCAMPANYNUM, pJimushoID, pKOZANUM, pNaibuID, pYOKINKBN}
            Me.Rows.Add(rowESBKOZARow)
            Return rowESBKOZARow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESBKOZADataTable = CType(MyBase.Clone(), ESBKOZADataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESBKOZADataTable()
        End Function

        Friend Sub InitVars()
            Me.columnBANKCODE = MyBase.Columns("BANKCODE")
            Me.columnCAMPANYNUM = MyBase.Columns("CAMPANYNUM")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnKOZANUM = MyBase.Columns("KOZANUM")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnYOKINKBN = MyBase.Columns("YOKINKBN")
        End Sub

        Private Sub InitClass()
            Me.columnBANKCODE = New Global.System.Data.DataColumn("BANKCODE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBANKCODE)
            Me.columnCAMPANYNUM = New Global.System.Data.DataColumn("CAMPANYNUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCAMPANYNUM)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnKOZANUM = New Global.System.Data.DataColumn("KOZANUM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOZANUM)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnYOKINKBN = New Global.System.Data.DataColumn("YOKINKBN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYOKINKBN)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,BANKCODE,YOKINKBN,KOZANUM,CAMPANYNUM")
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

        Public Property NBANKCODE() As Object
            Get
                Return Me(Me.tableESBKOZA.BANKCODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.BANKCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property BANKCODE() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBKOZA.BANKCODEColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBKOZA.BANKCODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCAMPANYNUM() As Object
            Get
                Return Me(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property CAMPANYNUM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESBKOZA.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBKOZA.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBKOZA.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKOZANUM() As Object
            Get
                Return Me(Me.tableESBKOZA.KOZANUMColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.KOZANUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property KOZANUM() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBKOZA.KOZANUMColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBKOZA.KOZANUMColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESBKOZA.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESBKOZA.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableESBKOZA.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYOKINKBN() As Object
            Get
                Return Me(Me.tableESBKOZA.YOKINKBNColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESBKOZA.YOKINKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Property YOKINKBN() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESBKOZA.YOKINKBNColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESBKOZA.YOKINKBNColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsBANKCODENull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.BANKCODEColumn.ColumnName)
        End Function

        Public Sub SetBANKCODENull()
            Me(Me.tableESBKOZA.BANKCODEColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCAMPANYNUMNull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName)
        End Function

        Public Sub SetCAMPANYNUMNull()
            Me(Me.tableESBKOZA.CAMPANYNUMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableESBKOZA.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOZANUMNull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.KOZANUMColumn.ColumnName)
        End Function

        Public Sub SetKOZANUMNull()
            Me(Me.tableESBKOZA.KOZANUMColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableESBKOZA.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYOKINKBNNull() As Boolean
            Return Me.IsNull(Me.tableESBKOZA.YOKINKBNColumn.ColumnName)
        End Function

        Public Sub SetYOKINKBNNull()
            Me(Me.tableESBKOZA.YOKINKBNColumn.ColumnName) = Global.System.Convert.DBNull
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

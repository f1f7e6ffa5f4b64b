' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESSTITBL2Data
    Inherits Global.System.Data.DataSet

    Private tableESSTITBL2 As ESSTITBL2DataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property ESSTITBL2() As ESSTITBL2DataTable
        Get
            Return Me.tableESSTITBL2
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESSTITBL2Data = CType(MyBase.Clone(), NkyDataIkoESSTITBL2Data)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableESSTITBL2 = CType(MyBase.Tables("ESSTITBL2"), ESSTITBL2DataTable)
        If Me.tableESSTITBL2 IsNot Nothing Then
            Me.tableESSTITBL2.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESSTITBL2Data"
        Me.tableESSTITBL2 = New ESSTITBL2DataTable()
        MyBase.Tables.Add(Me.tableESSTITBL2)
    End Sub

    Public Delegate Sub ESSTITBL2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESSTITBL2RowChangeEvent)

    Partial Public Class ESSTITBL2DataTable
        Inherits Global.System.Data.TypedTableBase(Of ESSTITBL2Row)

        Private columnKOJO_KOMOKUNAME1 As Global.System.Data.DataColumn

        Private columnKOJO_KOMOKUNAME2 As Global.System.Data.DataColumn

        Private columnKOJO_KOMOKUNAME3 As Global.System.Data.DataColumn

        Private columnKOJO_KOMOKUNAME4 As Global.System.Data.DataColumn

        Private columnKOYOKBN1 As Global.System.Data.DataColumn

        Private columnKOYOKBN2 As Global.System.Data.DataColumn

        Private columnKOYOKBN3 As Global.System.Data.DataColumn

        Private columnKOYOKBN4 As Global.System.Data.DataColumn

        Private columnTEATE_KOMOKUNAME1 As Global.System.Data.DataColumn

        Private columnTEATE_KOMOKUNAME2 As Global.System.Data.DataColumn

        Private columnTEATE_KOMOKUNAME3 As Global.System.Data.DataColumn

        Private columnTEATE_KOMOKUNAME4 As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "ESSTITBL2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property KOJO_KOMOKUNAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOMOKUNAME1
            End Get
        End Property

        Public ReadOnly Property KOJO_KOMOKUNAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOMOKUNAME2
            End Get
        End Property

        Public ReadOnly Property KOJO_KOMOKUNAME3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOMOKUNAME3
            End Get
        End Property

        Public ReadOnly Property KOJO_KOMOKUNAME4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJO_KOMOKUNAME4
            End Get
        End Property

        Public ReadOnly Property KOYOKBN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN1
            End Get
        End Property

        Public ReadOnly Property KOYOKBN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN2
            End Get
        End Property

        Public ReadOnly Property KOYOKBN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN3
            End Get
        End Property

        Public ReadOnly Property KOYOKBN4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKBN4
            End Get
        End Property

        Public ReadOnly Property TEATE_KOMOKUNAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_KOMOKUNAME1
            End Get
        End Property

        Public ReadOnly Property TEATE_KOMOKUNAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_KOMOKUNAME2
            End Get
        End Property

        Public ReadOnly Property TEATE_KOMOKUNAME3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_KOMOKUNAME3
            End Get
        End Property

        Public ReadOnly Property TEATE_KOMOKUNAME4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATE_KOMOKUNAME4
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ESSTITBL2Row
            Get
                Return CType(Me.Rows(index), ESSTITBL2Row)
            End Get
        End Property

        Public Event ESSTITBL2RowChanging As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowChanged As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowDeleting As ESSTITBL2RowChangeEventHandler

        Public Event ESSTITBL2RowDeleted As ESSTITBL2RowChangeEventHandler

        Public Overloads Sub AddESSTITBL2Row(ByVal row As ESSTITBL2Row)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddESSTITBL2Row(ByVal pKOJO_KOMOKUNAME1 As String, ByVal pKOJO_KOMOKUNAME2 As String, ByVal pKOJO_KOMOKUNAME3 As String, ByVal pKOJO_KOMOKUNAME4 As String, ByVal pKOYOKBN1 As String, ByVal pKOYOKBN2 As String, ByVal pKOYOKBN3 As String, ByVal pKOYOKBN4 As String, ByVal pTEATE_KOMOKUNAME1 As String, ByVal pTEATE_KOMOKUNAME2 As String, ByVal pTEATE_KOMOKUNAME3 As String, ByVal pTEATE_KOMOKUNAME4 As String) As ESSTITBL2Row
            Dim rowESSTITBL2Row As ESSTITBL2Row = CType(Me.NewRow(), ESSTITBL2Row)
            rowESSTITBL2Row.ItemArray = New Object() {pKOJO_KOMOKUNAME1, pKOJO_KOMOKUNAME2, pKOJO_KOMOKUNAME3, pKOJO_KOMOKUNAME4, pKOYOKBN1, pKOYOKBN2, pKOYOKBN3, pKOYOKBN4, pTEATE_KOMOKUNAME1, pTEATE_KOMOKUNAME2, pTEATE_KOMOKUNAME3, pTEATE_KOMOKUNAME4}
            Me.Rows.Add(rowESSTITBL2Row)
            Return rowESSTITBL2Row
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ESSTITBL2DataTable = CType(MyBase.Clone(), ESSTITBL2DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ESSTITBL2DataTable()
        End Function

        Friend Sub InitVars()
            Me.columnKOJO_KOMOKUNAME1 = MyBase.Columns("KOJO_KOMOKUNAME1")
            Me.columnKOJO_KOMOKUNAME2 = MyBase.Columns("KOJO_KOMOKUNAME2")
            Me.columnKOJO_KOMOKUNAME3 = MyBase.Columns("KOJO_KOMOKUNAME3")
            Me.columnKOJO_KOMOKUNAME4 = MyBase.Columns("KOJO_KOMOKUNAME4")
            Me.columnKOYOKBN1 = MyBase.Columns("KOYOKBN1")
            Me.columnKOYOKBN2 = MyBase.Columns("KOYOKBN2")
            Me.columnKOYOKBN3 = MyBase.Columns("KOYOKBN3")
            Me.columnKOYOKBN4 = MyBase.Columns("KOYOKBN4")
            Me.columnTEATE_KOMOKUNAME1 = MyBase.Columns("TEATE_KOMOKUNAME1")
            Me.columnTEATE_KOMOKUNAME2 = MyBase.Columns("TEATE_KOMOKUNAME2")
            Me.columnTEATE_KOMOKUNAME3 = MyBase.Columns("TEATE_KOMOKUNAME3")
            Me.columnTEATE_KOMOKUNAME4 = MyBase.Columns("TEATE_KOMOKUNAME4")
        End Sub

        Private Sub InitClass()
            Me.columnKOJO_KOMOKUNAME1 = New Global.System.Data.DataColumn("KOJO_KOMOKUNAME1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJO_KOMOKUNAME1)
            Me.columnKOJO_KOMOKUNAME2 = New Global.System.Data.DataColumn("KOJO_KOMOKUNAME2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJO_KOMOKUNAME2)
            Me.columnKOJO_KOMOKUNAME3 = New Global.System.Data.DataColumn("KOJO_KOMOKUNAME3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJO_KOMOKUNAME3)
            Me.columnKOJO_KOMOKUNAME4 = New Global.System.Data.DataColumn("KOJO_KOMOKUNAME4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOJO_KOMOKUNAME4)
            Me.columnKOYOKBN1 = New Global.System.Data.DataColumn("KOYOKBN1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKBN1)
            Me.columnKOYOKBN2 = New Global.System.Data.DataColumn("KOYOKBN2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKBN2)
            Me.columnKOYOKBN3 = New Global.System.Data.DataColumn("KOYOKBN3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKBN3)
            Me.columnKOYOKBN4 = New Global.System.Data.DataColumn("KOYOKBN4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOYOKBN4)
            Me.columnTEATE_KOMOKUNAME1 = New Global.System.Data.DataColumn("TEATE_KOMOKUNAME1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE_KOMOKUNAME1)
            Me.columnTEATE_KOMOKUNAME2 = New Global.System.Data.DataColumn("TEATE_KOMOKUNAME2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE_KOMOKUNAME2)
            Me.columnTEATE_KOMOKUNAME3 = New Global.System.Data.DataColumn("TEATE_KOMOKUNAME3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE_KOMOKUNAME3)
            Me.columnTEATE_KOMOKUNAME4 = New Global.System.Data.DataColumn("TEATE_KOMOKUNAME4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEATE_KOMOKUNAME4)
            NkyDataIkoCsvLayout.Arrange(Me, "JimushoID,NaibuID,TEATE_KOMOKUNAME1,TEATE_KOMOKUNAME2,TEATE_KOMOKUNAME3,TEATE_KOMOKUNAME4,DAMY1,KOJO_KOMOKUNAME1,KOJO_KOMOKUNAME2,KOJO_KOMOKUNAME3,KOJO_KOMOKUNAME4,KOYOKBN1,KOYOKBN2,KOYOKBN3,KOYOKBN4,DAMY2")
        End Sub

        Public Function NewESSTITBL2Row() As ESSTITBL2Row
            Return CType(Me.NewRow(), ESSTITBL2Row)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESSTITBL2Row(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESSTITBL2Row)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ESSTITBL2RowChanged(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ESSTITBL2RowChanging(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ESSTITBL2RowDeleted(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ESSTITBL2RowDeleting(Me, New ESSTITBL2RowChangeEvent(CType(e.Row, ESSTITBL2Row), e.Action))
        End Sub

        Public Sub RemoveESSTITBL2Row(ByVal row As ESSTITBL2Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ESSTITBL2Row
        Inherits Global.System.Data.DataRow

        Private tableESSTITBL2 As ESSTITBL2DataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESSTITBL2 = CType(Me.Table, ESSTITBL2DataTable)
        End Sub

        Public Property NKOJO_KOMOKUNAME1() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOMOKUNAME1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOMOKUNAME2() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOMOKUNAME2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOMOKUNAME3() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOMOKUNAME3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOJO_KOMOKUNAME4() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOJO_KOMOKUNAME4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOYOKBN1() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName) = value
            End Set
        End Property

        Public Property KOYOKBN1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOYOKBN2() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName) = value
            End Set
        End Property

        Public Property KOYOKBN2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOYOKBN3() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName) = value
            End Set
        End Property

        Public Property KOYOKBN3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName) = value
            End Set
        End Property

        Public Property NKOYOKBN4() As Object
            Get
                Return Me(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName) = value
            End Set
        End Property

        Public Property KOYOKBN4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOMOKUNAME1() As Object
            Get
                Return Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOMOKUNAME1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOMOKUNAME2() As Object
            Get
                Return Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOMOKUNAME2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOMOKUNAME3() As Object
            Get
                Return Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOMOKUNAME3() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName) = value
            End Set
        End Property

        Public Property NTEATE_KOMOKUNAME4() As Object
            Get
                Return Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Property TEATE_KOMOKUNAME4() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName) = value
            End Set
        End Property

        Public Function IsKOJO_KOMOKUNAME1Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName)
        End Function

        Public Sub SetKOJO_KOMOKUNAME1Null()
            Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOJO_KOMOKUNAME2Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName)
        End Function

        Public Sub SetKOJO_KOMOKUNAME2Null()
            Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOJO_KOMOKUNAME3Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName)
        End Function

        Public Sub SetKOJO_KOMOKUNAME3Null()
            Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOJO_KOMOKUNAME4Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName)
        End Function

        Public Sub SetKOJO_KOMOKUNAME4Null()
            Me(Me.tableESSTITBL2.KOJO_KOMOKUNAME4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYOKBN1Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName)
        End Function

        Public Sub SetKOYOKBN1Null()
            Me(Me.tableESSTITBL2.KOYOKBN1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYOKBN2Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName)
        End Function

        Public Sub SetKOYOKBN2Null()
            Me(Me.tableESSTITBL2.KOYOKBN2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYOKBN3Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName)
        End Function

        Public Sub SetKOYOKBN3Null()
            Me(Me.tableESSTITBL2.KOYOKBN3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKOYOKBN4Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName)
        End Function

        Public Sub SetKOYOKBN4Null()
            Me(Me.tableESSTITBL2.KOYOKBN4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE_KOMOKUNAME1Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName)
        End Function

        Public Sub SetTEATE_KOMOKUNAME1Null()
            Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE_KOMOKUNAME2Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName)
        End Function

        Public Sub SetTEATE_KOMOKUNAME2Null()
            Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE_KOMOKUNAME3Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName)
        End Function

        Public Sub SetTEATE_KOMOKUNAME3Null()
            Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTEATE_KOMOKUNAME4Null() As Boolean
            Return Me.IsNull(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName)
        End Function

        Public Sub SetTEATE_KOMOKUNAME4Null()
            Me(Me.tableESSTITBL2.TEATE_KOMOKUNAME4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class ESSTITBL2RowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As ESSTITBL2Row

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As ESSTITBL2Row, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESSTITBL2Row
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

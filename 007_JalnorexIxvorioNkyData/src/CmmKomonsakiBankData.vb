' Defines a typed ADO.NET DataSet with one table, M_CmmKomonsakiBank, which has ten columns and a
' primary key made of JimushoID, NaibuID and BankID. The outer class builds that table in one of
' two ways: fresh through InitClass, or rebuilt from a serialized schema or XML by merging into an
' empty typed table. After every rebuild, InitVars re-reads the cached table and column references
' by name. The nested table class defines the columns and the key, and adds typed add, find and
' remove helpers. It also re-raises the base row events as typed events carrying an
' M_CmmKomonsakiBankRowChangeEvent. The nested row class exposes each column twice, as a raw
' Object and as a typed value, and adds null tests and null setters for the non-key columns.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports Jalnorex.Ixvorio.Framework.Library

<Serializable(), _
 DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True)> _
Public Class CmmKomonsakiBankData
    Inherits DataSet

    ''' <summary>
    ''' Used as the DataSetName only on fresh construction; the deserialization and XML paths take
    ''' the name from the incoming data instead.
    ''' </summary>
    Public Const TypeDataSetId As String = "CmmKomonsakiBankData"

    ''' <summary>
    ''' Cached typed table behind the M_CmmKomonsakiBank property. InitClass or InitVars reassigns
    ''' it on every rebuild path. It becomes Nothing when SchemaChanged runs after the table has
    ''' been removed.
    ''' </summary>
    Private tableM_CmmKomonsakiBank As M_CmmKomonsakiBankDataTable

    ''' <summary>
    ''' Builds the default schema first. SchemaChanged is then attached to both the table and
    ''' relation collections, so a later removal re-syncs the cached table reference.
    ''' </summary>
    Public Sub New()

        MyBase.New()
        InitClass()

        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)

        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler

    End Sub

    ''' <summary>
    ''' Rebuilds the schema from the XmlSchema entry when one is present, and otherwise from the
    ''' default schema. It then loads row data and attaches the same schema-change handler as the
    ''' public constructor.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

        MyBase.New()

        ' Reads the schema text stored under the XmlSchema key. When that value is Nothing, the
        ' Else branch creates the default table through InitClass instead.
        Dim xsdString As String = CType(info.GetValue("XmlSchema", GetType(String)), String)

        If Not xsdString Is Nothing Then

            Dim ds As New DataSet()

            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(xsdString)))

            ' The typed table is added while still empty and without columns. Merge with
            ' MissingSchemaAction.Add then adds the columns and rows by name into this typed
            ' instance, rather than creating a plain DataTable under the same name.
            If Not ds.Tables("M_CmmKomonsakiBank") Is Nothing Then
                Tables.Add(New M_CmmKomonsakiBankDataTable(ds.Tables("M_CmmKomonsakiBank")))
            End If

            ' Dataset-level settings are copied before the merge, so the merged rows are checked
            ' under the same case sensitivity, locale and constraint rules as the source.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints

            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)

            ' Must come after the merge, because the typed table has columns only once Merge has
            ' added them, and InitVars caches those columns by name.
            Me.InitVars()

        Else

            InitClass()

        End If

        ' Row data is read only now, after the schema and typed table exist on both branches, so
        ' the rows land in the typed table.
        Me.GetSerializationData(info, context)

        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)

        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler

    End Sub

    ''' <summary>
    ''' Returns the cached reference and does not look it up in Tables. It is only current if
    ''' InitClass or InitVars ran after the last change to Tables.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_CmmKomonsakiBank() As M_CmmKomonsakiBankDataTable
        Get
            Return tableM_CmmKomonsakiBank
        End Get
    End Property

    ''' <summary>
    ''' The base copy yields a new CmmKomonsakiBankData. InitVars then points the clone's cached
    ''' table field at the clone's own table, so the typed property does not return a table left
    ''' over from construction.
    ''' </summary>
    Public Overrides Function Clone() As DataSet

        Dim cln As CmmKomonsakiBankData = CType(MyBase.Clone, CmmKomonsakiBankData)

        cln.InitVars()

        Return cln

    End Function

    ''' <summary>
    ''' Returning False keeps designer serialization from writing the tables out; the typed
    ''' constructor recreates them instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Returning False keeps relations out of designer serialization as well; the schema built in
    ''' InitClass defines none.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Replaces the whole contents of this dataset with the schema and data read from the reader,
    ''' following the same add-empty-table, copy-settings, merge, InitVars order as the
    ''' deserialization constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)

        ' Reset removes the table that InitClass created, so afterwards the only table is the one
        ' rebuilt below from the XML, or none if the XML has no table with that name.
        Me.Reset()

        Dim ds As New DataSet()

        ' The XML is read into a plain DataSet first; only the table named M_CmmKomonsakiBank is
        ' promoted to the typed class below.
        ds.ReadXml(reader)

        If Not ds.Tables("M_CmmKomonsakiBank") Is Nothing Then
            Tables.Add(New M_CmmKomonsakiBankDataTable(ds.Tables("M_CmmKomonsakiBank")))
        End If

        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints

        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)

        Me.InitVars()

    End Sub

    ''' <summary>
    ''' Produces the schema by writing this dataset's own XSD into memory and parsing it back as an
    ''' XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema

        Dim stream As New System.IO.MemoryStream()

        WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds the stream that was just written. Without this, the reader would start at the
        ' end of the stream and find no schema to parse.
        stream.Position = 0

        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)

    End Function

    ''' <summary>
    ''' Re-binds the cached table reference, and through the table's own InitVars its column
    ''' references, by name. Any path that replaces or removes the table must call it before the
    ''' typed properties are used.
    ''' </summary>
    Friend Sub InitVars()

        ' Tables returns Nothing when no table has this name, which leaves the field Nothing. If a
        ' table with this name exists but is not the typed class, the CType throws
        ' InvalidCastException.
        tableM_CmmKomonsakiBank = CType(Tables("M_CmmKomonsakiBank"), M_CmmKomonsakiBankDataTable)

        If Not tableM_CmmKomonsakiBank Is Nothing Then
            tableM_CmmKomonsakiBank.InitVars()
        End If

    End Sub

    ''' <summary>
    ''' Sets the default dataset settings and then creates the typed table. The table is added after
    ''' CaseSensitive and Locale are set, so it inherits those settings.
    ''' </summary>
    Private Sub InitClass()

        DataSetName = TypeDataSetId
        Prefix = ""
        Locale = New Globalization.CultureInfo("en-US")
        ' With CaseSensitive set to False, key comparisons ignore case. For example, rows with
        ' JimushoID "a01" and "A01" and the same NaibuID and BankID break the unique key.
        CaseSensitive = False
        EnforceConstraints = True

        tableM_CmmKomonsakiBank = New M_CmmKomonsakiBankDataTable()
        Tables.Add(tableM_CmmKomonsakiBank)

    End Sub

    ''' <summary>
    ''' Keeps the table property itself out of designer serialization, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    Private Function ShouldSerializeM_CmmKomonsakiBank() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only Remove actions re-sync the cached references. After a removal, InitVars either re-finds
    ''' a table of the same name or sets the field to Nothing.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)

        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
            InitVars()
        End If

    End Sub

    ''' <summary>
    ''' Handler signature shared by all four typed row events on M_CmmKomonsakiBankDataTable.
    ''' </summary>
    Public Delegate Sub M_CmmKomonsakiBankRowChangeEventHandler(ByVal sender As Object, ByVal e As M_CmmKomonsakiBankRowChangeEvent)

    ''' <summary>
    ''' Typed table whose columns, key and typed row factory are fixed in InitClass and
    ''' NewRowFromBuilder. Its cached column fields are valid only after InitClass or InitVars has
    ''' run.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_CmmKomonsakiBankDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column references read by the row class's accessors; InitVars must refresh them whenever
        ''' the columns are recreated by name, as after a merge or clone.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnBankID As DataColumn
        Private columnBankName As DataColumn
        Private columnShitenName As DataColumn
        Private columnYokinShubetsu As DataColumn
        Private columnKozaCode As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' Creates the full column set and key directly; CreateInstance and the outer InitClass use
        ''' this constructor.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_CmmKomonsakiBank")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from a table in another dataset and creates no columns.
        ''' The columns arrive later through the merge that follows in the outer class.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' The source's case sensitivity, locale and namespace are copied only where the source
            ' table overrides its own dataset. Otherwise this table keeps inheriting them from the
            ' dataset it is added to.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString form, so two distinct CultureInfo objects for
            ' the same culture count as equal.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted but not yet accepted, since those remain in the
        ''' collection.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Friend ReadOnly Property BankIDColumn() As DataColumn
            Get
                Return Me.columnBankID
            End Get
        End Property

        Friend ReadOnly Property BankNameColumn() As DataColumn
            Get
                Return Me.columnBankName
            End Get
        End Property

        Friend ReadOnly Property ShitenNameColumn() As DataColumn
            Get
                Return Me.columnShitenName
            End Get
        End Property

        Friend ReadOnly Property YokinShubetsuColumn() As DataColumn
            Get
                Return Me.columnYokinShubetsu
            End Get
        End Property

        Friend ReadOnly Property KozaCodeColumn() As DataColumn
            Get
                Return Me.columnKozaCode
            End Get
        End Property

        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' A zero-based position in Rows, cast to the typed row. An index outside 0 to Count minus
        ''' 1 fails in the Rows indexer.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_CmmKomonsakiBankRow
            Get
                Return CType(Me.Rows(index), M_CmmKomonsakiBankRow)
            End Get
        End Property

        Public Event M_CmmKomonsakiBankRowChanged As M_CmmKomonsakiBankRowChangeEventHandler

        Public Event M_CmmKomonsakiBankRowChanging As M_CmmKomonsakiBankRowChangeEventHandler

        Public Event M_CmmKomonsakiBankRowDeleted As M_CmmKomonsakiBankRowChangeEventHandler

        Public Event M_CmmKomonsakiBankRowDeleting As M_CmmKomonsakiBankRowChangeEventHandler

        ''' <summary>
        ''' Adds an existing detached row, normally one from NewM_CmmKomonsakiBankRow. The unique
        ''' key and the non-null rules on the key columns are checked at this call.
        ''' </summary>
        Public Overloads Sub AddM_CmmKomonsakiBankRow(ByVal row As M_CmmKomonsakiBankRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. A duplicate key or a missing key value makes
        ''' Rows.Add throw, and the row is not added.
        ''' </summary>
        Public Overloads Function AddM_CmmKomonsakiBankRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal BankID As Integer, ByVal BankName As String, ByVal ShitenName As String, ByVal YokinShubetsu As String, ByVal KozaCode As String, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_CmmKomonsakiBankRow

            Dim rowM_CmmKomonsakiBankRow As M_CmmKomonsakiBankRow = CType(Me.NewRow, M_CmmKomonsakiBankRow)

            ' The value order must match the column order added in InitClass. Reordering either
            ' one silently shifts values into the wrong columns or causes type conversion
            ' failures.
            rowM_CmmKomonsakiBankRow.ItemArray = New Object() {JimushoID, NaibuID, BankID, BankName, ShitenName, YokinShubetsu, KozaCode, RowVersion, LastUpdateUserID, LastUpdateTime}

            Me.Rows.Add(rowM_CmmKomonsakiBankRow)

            Return rowM_CmmKomonsakiBankRow

        End Function

        ''' <summary>
        ''' Looks up by the primary key set in InitClass, with values in the key's column order. For
        ''' example, Find("A01", 1, 5) returns the matching row, or Nothing when no row has that
        ''' key.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDBankID(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal BankID As Integer) As M_CmmKomonsakiBankRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, BankID}), M_CmmKomonsakiBankRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table directly, yielding each row in Rows as Object, in Rows
        ''' order.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' After the base clone, the column fields are re-read by name on the clone, so its
        ''' accessors use the clone's columns and not this table's columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As M_CmmKomonsakiBankDataTable = CType(MyBase.Clone, M_CmmKomonsakiBankDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy use this to make a typed instance, which means the new table
        ''' starts with the full column set and key.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_CmmKomonsakiBankDataTable()
        End Function

        ''' <summary>
        ''' Looks each column up by name and leaves a field Nothing when that column is absent. Row
        ''' accessors that use that column then fail on the ColumnName access.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnBankID = MyBase.Columns("BankID")
            Me.columnBankName = MyBase.Columns("BankName")
            Me.columnShitenName = MyBase.Columns("ShitenName")
            Me.columnYokinShubetsu = MyBase.Columns("YokinShubetsu")
            Me.columnKozaCode = MyBase.Columns("KozaCode")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            ' Columns are added in the order that the ItemArray assignment in
            ' AddM_CmmKomonsakiBankRow depends on, and they map to XML elements.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnBankID = New DataColumn("BankID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankID)
            Me.columnBankName = New DataColumn("BankName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBankName)
            Me.columnShitenName = New DataColumn("ShitenName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShitenName)
            Me.columnYokinShubetsu = New DataColumn("YokinShubetsu", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYokinShubetsu)
            Me.columnKozaCode = New DataColumn("KozaCode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaCode)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' The final True makes this unique constraint the primary key, which Rows.Find and
            ' FindByJimushoIDNaibuIDBankID need.
            Me.Constraints.Add(New UniqueConstraint("CmmKomonsakiBankDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnBankID}, True))
            ' Only the three key columns reject DBNull, which is why the row class has IsNull and
            ' SetNull helpers just for the other seven columns.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnBankID.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with default values; it joins the table only through
        ''' AddM_CmmKomonsakiBankRow.
        ''' </summary>
        Public Function NewM_CmmKomonsakiBankRow() As M_CmmKomonsakiBankRow
            Return CType(Me.NewRow, M_CmmKomonsakiBankRow)
        End Function

        ''' <summary>
        ''' NewRow and every row load call this, so each row in this table is an
        ''' M_CmmKomonsakiBankRow and the casts elsewhere hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_CmmKomonsakiBankRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_CmmKomonsakiBankRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers see the change before the
        ''' typed event fires. The Nothing test skips building the event object when nobody is
        ''' subscribed.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_CmmKomonsakiBankRowChangedEvent) Is Nothing) Then
                RaiseEvent M_CmmKomonsakiBankRowChanged(Me, New M_CmmKomonsakiBankRowChangeEvent(CType(e.Row, M_CmmKomonsakiBankRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before the change is committed, with the row and action wrapped in a typed event
        ''' object.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_CmmKomonsakiBankRowChangingEvent) Is Nothing) Then
                RaiseEvent M_CmmKomonsakiBankRowChanging(Me, New M_CmmKomonsakiBankRowChangeEvent(CType(e.Row, M_CmmKomonsakiBankRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires after deletion, so the row passed on is already in the Deleted state.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_CmmKomonsakiBankRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_CmmKomonsakiBankRowDeleted(Me, New M_CmmKomonsakiBankRowChangeEvent(CType(e.Row, M_CmmKomonsakiBankRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before deletion, while the row still holds its current values.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_CmmKomonsakiBankRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_CmmKomonsakiBankRowDeleting(Me, New M_CmmKomonsakiBankRowChangeEvent(CType(e.Row, M_CmmKomonsakiBankRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely instead of marking it Deleted.
        ''' Because of that, no delete for it remains to be sent to a data source.
        ''' </summary>
        Public Sub RemoveM_CmmKomonsakiBankRow(ByVal row As M_CmmKomonsakiBankRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row. Each column has an N-prefixed property that reads and writes the raw Object,
    ''' including DBNull, and a typed property that converts the value.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_CmmKomonsakiBankRow
        Inherits DataRow

        ''' <summary>
        ''' The owning typed table, cached at construction. Accessors reach its column fields to get
        ''' the column names.
        ''' </summary>
        Private tableM_CmmKomonsakiBank As M_CmmKomonsakiBankDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The row builder has already bound the row to its table, so Me.Table is set here and
            ' is always this typed table type.
            Me.tableM_CmmKomonsakiBank = CType(Me.Table, M_CmmKomonsakiBankDataTable)
        End Sub

        ''' <summary>
        ''' Raw access to JimushoID. The value is returned or stored unchanged, so DBNull passes
        ''' through without any conversion.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' The key getters pass the raw value through NullReplace.NStr or NInt without a
                ' Try block, unlike the non-key getters, since the key columns reject DBNull.
                Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiBank.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiBank.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.BankIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.BankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_CmmKomonsakiBank.BankIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_CmmKomonsakiBank.BankIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBankName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property BankName() As String
            Get
                Try
                    ' Only an InvalidCastException from the conversion is turned into a
                    ' StrongTypingException, which keeps the cast error as its inner exception;
                    ' other exceptions propagate unchanged.
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShitenName() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShitenName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYokinShubetsu() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property YokinShubetsu() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaCode() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' No null-replacement helper is used here, so a DBNull value fails the Byte() cast and
        ''' surfaces as a StrongTypingException. Check IsRowVersionNull first, or read NRowVersion.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' After SetLastUpdateTimeNull, reading this property throws StrongTypingException because
        ''' DBNull cannot be cast to Date. NLastUpdateTime returns the DBNull instead.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' True when the column holds DBNull. Setting BankName to a string stores that string, so
        ''' only SetBankNameNull or NBankName can put DBNull back.
        ''' </summary>
        Public Function IsBankNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull, which this column allows. The row events fire just as they do for any
        ''' other value change.
        ''' </summary>
        Public Sub SetBankNameNull()
            Me(Me.tableM_CmmKomonsakiBank.BankNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsShitenNameNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName)
        End Function

        Public Sub SetShitenNameNull()
            Me(Me.tableM_CmmKomonsakiBank.ShitenNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsYokinShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName)
        End Function

        Public Sub SetYokinShubetsuNull()
            Me(Me.tableM_CmmKomonsakiBank.YokinShubetsuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKozaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName)
        End Function

        Public Sub SetKozaCodeNull()
            Me(Me.tableM_CmmKomonsakiBank.KozaCodeColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_CmmKomonsakiBank.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_CmmKomonsakiBank.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_CmmKomonsakiBank.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Event data for the typed row events, pairing the affected row with the DataRowAction
    ''' reported by the base table event.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_CmmKomonsakiBankRowChangeEvent
        Inherits EventArgs

        Private eventRow As M_CmmKomonsakiBankRow

        Private eventAction As DataRowAction

        ''' <summary>
        ''' Stores the row and action as given; both are read-only afterwards.
        ''' </summary>
        Public Sub New(ByVal row As M_CmmKomonsakiBankRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_CmmKomonsakiBankRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

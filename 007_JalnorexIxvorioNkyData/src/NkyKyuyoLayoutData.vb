' Wraps one DataTable, M_NkyKyuyoLayout, in a strongly typed DataSet: thirteen typed columns, a
' five-column primary key, typed rows with property accessors, and typed row-change events. The
' outer set builds the table from scratch, from a serialized schema string, or from XML, and then
' calls InitVars. InitVars fetches the table again by name and has it fetch its column fields
' again, so every cached reference points at an object that is really in the collections. Each row
' caches its owning table and reads and writes values through that table's column fields, so those
' fields must be bound before any row property is used. Row events go from the DataTable overrides
' into typed events that carry an M_NkyKyuyoLayoutRowChangeEvent.
Imports System.ComponentModel
''' <summary>
''' Serializable together with the protected deserialization constructor lets the whole set, schema
''' and rows, travel through runtime serialization; the DebuggerStepThrough attribute makes the
''' debugger step over this code.
''' </summary>
<Serializable()> _
<DesignerCategory("code")> _
<DebuggerStepThrough()> _
<ToolboxItem(True)> _
Public Class NkyKyuyoLayoutData
    Inherits DataSet

    ''' <summary>
    ''' Cached reference to the typed table. It is valid only while it points at the instance held
    ''' in Tables, which is why InitVars, Clone and SchemaChanged refresh it.
    ''' </summary>
    Private tableM_NkyKyuyoLayout As M_NkyKyuyoLayoutDataTable
    ''' <summary>
    ''' Default DataSetName applied by InitClass; a set rebuilt from a serialized schema or from XML
    ''' takes the name stored there instead.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyKyuyoLayoutData"

    ''' <summary>
    ''' Builds the schema first and only then subscribes to collection changes, so adding the table
    ''' inside InitClass does not call back into SchemaChanged.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()

        ' One handler serves both the Tables and the Relations collections; it reacts only to
        ' removals, as SchemaChanged shows.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization constructor. The stored schema string decides the path: with a schema, the
    ''' table is rebuilt from it; without one, InitClass supplies the default schema. In both cases
    ''' GetSerializationData loads the rows afterwards.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()

        ' GetValue throws SerializationException when the info has no XmlSchema entry at all; a
        ' stored Nothing selects the InitClass branch.
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet()
            ' The schema is parsed into a plain DataSet that is thrown away afterwards; its table
            ' serves only as a template for the typed table's settings.
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))

            ' A schema without this table name leaves the set with no typed table, and InitVars
            ' then sets the cached field to Nothing.
            If (Not (ds.Tables("M_NkyKyuyoLayout")) Is Nothing) Then
                ' The template constructor copies table settings but no columns; the columns
                ' arrive through the Merge below.
                Me.Tables.Add(New M_NkyKyuyoLayoutDataTable(ds.Tables("M_NkyKyuyoLayout")))
            End If

            ' Set-level settings are copied before Merge, so the merged schema lands under the
            ' same name, namespace, locale, case rules and constraint enforcement as the source.
            DataSetName = ds.DataSetName
            Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Locale = ds.Locale
            CaseSensitive = ds.CaseSensitive
            EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add makes Merge add the columns and constraints the still-empty
            ' typed table lacks.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Column fields can be bound only now, after Merge has created the columns; if
            ' InitVars ran before Merge, every column field would be Nothing.
            InitVars()
        Else
            InitClass()
        End If
        ' Loads the serialized rows into whichever schema was built above.
        Me.GetSerializationData(info, context)

        ' Subscribed last, as in the public constructor, so building the schema and loading the
        ' rows do not trigger SchemaChanged.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Returns the cached table, or Nothing when the table was removed from Tables or was absent
    ''' from the deserialized schema or XML. Content visibility with Browsable False keeps designers
    ''' from listing it as a plain property.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    <Browsable(False)> _
    Public ReadOnly Property M_NkyKyuyoLayout() As M_NkyKyuyoLayoutDataTable
        Get
            Return Me.tableM_NkyKyuyoLayout
        End Get
    End Property

    ''' <summary>
    ''' The base Clone gives a copy whose tables are different objects from this set's, so the
    ''' copy's cached table and column fields must be found again by name through InitVars before
    ''' they match the copy's own Tables.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As NkyKyuyoLayoutData = CType(MyBase.Clone, NkyKyuyoLayoutData)
        cln.InitVars()

        Return cln
    End Function

    ''' <summary>
    ''' Returning False here and for Relations keeps the designer from serializing the two
    ''' collections as separate content; the typed property covers the table.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the set from XML for XmlSerializer through IXmlSerializable: Reset clears the
    ''' contents, the XML is read into a plain DataSet, and the typed table is then rebuilt the same
    ''' way as in the deserialization constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' Reset drops the existing tables, so Tables.Add below cannot fail with a duplicate table
        ' name.
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ' ReadXml on a plain DataSet reads or infers the schema along with the rows, so ds holds
        ' both.
        ds.ReadXml(reader)

        If (Not (ds.Tables("M_NkyKyuyoLayout")) Is Nothing) Then
            Me.Tables.Add(New M_NkyKyuyoLayoutDataTable(ds.Tables("M_NkyKyuyoLayout")))
        End If

        DataSetName = ds.DataSetName
        Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Locale = ds.Locale
        CaseSensitive = ds.CaseSensitive
        EnforceConstraints = ds.EnforceConstraints
        ' Unlike the deserialization path, ds here also carries rows, so this Merge brings in the
        ' data as well as the missing columns.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        InitVars()
    End Sub

    ''' <summary>
    ''' Produces the XmlSchema that XmlSerializer is given, by writing this set's schema into memory
    ''' and parsing it back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        ' The rewind is required: after writing, the stream sits at its end, and a reader started
        ' there would find no document.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Finds the table again by name and, if it is present, has it find its column fields again;
    ''' callers run this after any step that replaces table or column objects. A table with that
    ''' name that is not an M_NkyKyuyoLayoutDataTable makes CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        tableM_NkyKyuyoLayout = CType(Tables("M_NkyKyuyoLayout"), M_NkyKyuyoLayoutDataTable)
        If (Not (tableM_NkyKyuyoLayout) Is Nothing) Then
            tableM_NkyKyuyoLayout.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Default schema for a new set: fixed en-US locale, case-insensitive string comparison, and
    ''' constraints enforced, so the table's unique key is checked as rows are added.
    ''' </summary>
    Private Sub InitClass()
        DataSetName = TypeDataSetId
        Prefix = ""
        Locale = New System.Globalization.CultureInfo("en-US")
        CaseSensitive = False
        EnforceConstraints = True

        tableM_NkyKyuyoLayout = New M_NkyKyuyoLayoutDataTable()
        Tables.Add(tableM_NkyKyuyoLayout)
    End Sub

    ''' <summary>
    ''' Follows the designer's ShouldSerialize naming pattern for the M_NkyKyuyoLayout property;
    ''' returning False keeps it from being written out.
    ''' </summary>
    Private Function ShouldSerializeM_NkyKyuyoLayout() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals call InitVars. After the table is removed, the lookup by name returns Nothing,
    ''' so the cached field is cleared instead of pointing at a detached table. Additions do not
    ''' bind the field again.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
        If (e.Action = CollectionChangeAction.Remove) Then
            InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Signature of the four typed row events; handlers receive the typed row and the
    ''' DataRowAction.
    ''' </summary>
    Public Delegate Sub M_NkyKyuyoLayoutRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoLayoutRowChangeEvent)

    ''' <summary>
    ''' Typed DataTable with thirteen fixed columns. The column fields cache the DataColumn objects:
    ''' InitClass creates them for a new table, and InitVars finds existing ones by name after
    ''' cloning or merging.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoLayoutDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column cache filled by InitClass or InitVars and read through the Friend column
        ''' properties that the row class uses.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnKoyouKbnID As DataColumn
        Private columnKoumokuLayoutID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnKoumokuKbn As DataColumn
        Private columnKoumokuID As DataColumn
        Private columnKoumokuDisplayName As DataColumn
        Private columnKoumokuHyojiNameKbn As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' Used for a new table: sets the fixed table name that the set's InitVars and Tables
        ''' lookups rely on, then builds the columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyKyuyoLayout")
            InitClass()
        End Sub

        ''' <summary>
        ''' Template constructor used while deserializing and reading XML. It copies only
        ''' table-level settings and leaves the column list empty for Merge to fill. table.DataSet
        ''' must not be Nothing, because every comparison below reads it.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only when the template overrides
            ' its DataSet's value. For example, an en-US table in an en-US set compares equal by
            ' ToString and is not copied, so the new table keeps taking the value from whichever
            ' DataSet it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Prefix = table.Prefix
            MinimumCapacity = table.MinimumCapacity
            DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Counts every row in the collection, including rows whose RowState is Deleted but not yet
        ''' accepted.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The Friend column properties are the path M_NkyKyuyoLayoutRow uses to find its columns;
        ''' each one returns Nothing if InitVars could not find that column by name.
        ''' </summary>
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return columnJimushoID
            End Get
        End Property

        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return columnNaibuID
            End Get
        End Property

        Friend ReadOnly Property KoyouKbnIDColumn() As DataColumn
            Get
                Return columnKoyouKbnID
            End Get
        End Property

        Friend ReadOnly Property KoumokuLayoutIDColumn() As DataColumn
            Get
                Return columnKoumokuLayoutID
            End Get
        End Property

        Friend ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return columnStartYmd
            End Get
        End Property

        Friend ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return columnEndYmd
            End Get
        End Property

        Friend ReadOnly Property KoumokuKbnColumn() As DataColumn
            Get
                Return columnKoumokuKbn
            End Get
        End Property

        Friend ReadOnly Property KoumokuIDColumn() As DataColumn
            Get
                Return columnKoumokuID
            End Get
        End Property

        Friend ReadOnly Property KoumokuDisplayNameColumn() As DataColumn
            Get
                Return columnKoumokuDisplayName
            End Get
        End Property

        Friend ReadOnly Property KoumokuHyojiNameKbnColumn() As DataColumn
            Get
                Return columnKoumokuHyojiNameKbn
            End Get
        End Property

        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return columnRowVersion
            End Get
        End Property

        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return columnLastUpdateUserID
            End Get
        End Property

        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' An index outside 0 to Count - 1 throws from the Rows collection. The cast holds because
        ''' NewRowFromBuilder makes every row of this table an M_NkyKyuyoLayoutRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoLayoutRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoLayoutRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the On... overrides below, each right after the
        ''' matching base DataTable event.
        ''' </summary>
        Public Event M_NkyKyuyoLayoutRowChanged As M_NkyKyuyoLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoLayoutRowChanging As M_NkyKyuyoLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoLayoutRowDeleted As M_NkyKyuyoLayoutRowChangeEventHandler

        Public Event M_NkyKyuyoLayoutRowDeleting As M_NkyKyuyoLayoutRowChangeEventHandler

        ''' <summary>
        ''' Adds a row made by NewM_NkyKyuyoLayoutRow. Rows.Add throws if a key column is still
        ''' DBNull or the five key values duplicate an existing row.
        ''' </summary>
        Public Overloads Sub AddM_NkyKyuyoLayoutRow(ByVal row As M_NkyKyuyoLayoutRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. Parameters are assigned by position, so their
        ''' order must match the column order created in InitClass.
        ''' </summary>
        Public Overloads Function AddM_NkyKyuyoLayoutRow(ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KoyouKbnID As Integer, _
                    ByVal KoumokuLayoutID As Integer, _
                    ByVal StartYmd As String, _
                    ByVal EndYmd As String, _
                    ByVal KoumokuKbn As String, _
                    ByVal KoumokuID As Integer, _
                    ByVal KoumokuDisplayName As String, _
                    ByVal KoumokuHyojiNameKbn As Boolean, _
                    ByVal RowVersion As Byte(), _
                    ByVal LastUpdateUserID As String, _
                    ByVal LastUpdateTime As Date) As M_NkyKyuyoLayoutRow
            Dim rowM_NkyKyuyoLayoutRow As M_NkyKyuyoLayoutRow = CType(Me.NewRow, M_NkyKyuyoLayoutRow)
            ' Example: adding ("A", 1, 2, 3, "S1") twice makes the second Rows.Add throw
            ' ConstraintException while the first row stays. Changing only StartYmd to "S2" gives
            ' a distinct key. Inside this set, with CaseSensitive False, JimushoID "a" collides
            ' with "A".
            rowM_NkyKyuyoLayoutRow.ItemArray = New Object() {JimushoID, NaibuID, KoyouKbnID, KoumokuLayoutID, StartYmd, EndYmd, KoumokuKbn, KoumokuID, KoumokuDisplayName, KoumokuHyojiNameKbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoLayoutRow)
            Return rowM_NkyKyuyoLayoutRow
        End Function

        ''' <summary>
        ''' Relies on the primary key that the UniqueConstraint in InitClass sets; arguments go in
        ''' key column order. Returns Nothing when no row matches, and under the set's
        ''' case-insensitive setting, string key values match regardless of letter case.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKoyouKbnIDKoumokuLayoutIDStartYmd(ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KoyouKbnID As Integer, _
                    ByVal KoumokuLayoutID As Integer, _
                    ByVal StartYmd As String) As M_NkyKyuyoLayoutRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoyouKbnID, KoumokuLayoutID, StartYmd}), M_NkyKyuyoLayoutRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table directly; the items are the typed rows, typed as
        ''' Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone creates the copy through CreateInstance, so the CType holds; InitVars
        ''' then points the column fields at the copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As M_NkyKyuyoLayoutDataTable = CType(MyBase.Clone(), M_NkyKyuyoLayoutDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes cloning and copying produce this typed class rather than a plain DataTable; the
        ''' casts in both Clone methods depend on it.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKyuyoLayoutDataTable()
        End Function

        ''' <summary>
        ''' Binds each field by column name. A name missing from Columns leaves that field Nothing,
        ''' and any row property that uses it then fails with NullReferenceException when it reads
        ''' ColumnName.
        ''' </summary>
        Friend Sub InitVars()
            columnJimushoID = Columns("JimushoID")
            columnNaibuID = Columns("NaibuID")
            columnKoyouKbnID = Columns("KoyouKbnID")
            columnKoumokuLayoutID = Columns("KoumokuLayoutID")
            columnStartYmd = Columns("StartYmd")
            columnEndYmd = Columns("EndYmd")
            columnKoumokuKbn = Columns("KoumokuKbn")
            columnKoumokuID = Columns("KoumokuID")
            columnKoumokuDisplayName = Columns("KoumokuDisplayName")
            columnKoumokuHyojiNameKbn = Columns("KoumokuHyojiNameKbn")
            columnRowVersion = Columns("RowVersion")
            columnLastUpdateUserID = Columns("LastUpdateUserID")
            columnLastUpdateTime = Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' Defines the schema of a new table; the column order here is the positional order used by
        ''' AddM_NkyKyuyoLayoutRow.
        ''' </summary>
        Private Sub InitClass()
            columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnJimushoID)
            columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnNaibuID)
            columnKoyouKbnID = New DataColumn("KoyouKbnID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoyouKbnID)
            columnKoumokuLayoutID = New DataColumn("KoumokuLayoutID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoumokuLayoutID)
            columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnStartYmd)
            columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnEndYmd)
            columnKoumokuKbn = New DataColumn("KoumokuKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoumokuKbn)
            columnKoumokuID = New DataColumn("KoumokuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoumokuID)
            columnKoumokuDisplayName = New DataColumn("KoumokuDisplayName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoumokuDisplayName)
            columnKoumokuHyojiNameKbn = New DataColumn("KoumokuHyojiNameKbn", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnKoumokuHyojiNameKbn)
            columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnRowVersion)
            columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnLastUpdateUserID)
            columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnLastUpdateTime)
            ' The True argument makes this constraint the primary key, so PrimaryKey becomes these
            ' five columns, Rows.Find works, and a second row with the same five values is
            ' rejected.
            Me.Constraints.Add(New UniqueConstraint("NkyKyuyoLayoutDataKey1", New DataColumn() {columnJimushoID, columnNaibuID, columnKoyouKbnID, columnKoumokuLayoutID, columnStartYmd}, True))
            ' Only the five key columns forbid DBNull. The other eight may hold DBNull, which is
            ' why the row class has Is...Null and Set...Null helpers only for them.
            columnJimushoID.AllowDBNull = False
            columnNaibuID.AllowDBNull = False
            columnKoyouKbnID.AllowDBNull = False
            columnKoumokuLayoutID.AllowDBNull = False
            columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached row with this schema; its values are DBNull and it is not in the
        ''' table until it is added.
        ''' </summary>
        Public Function NewM_NkyKyuyoLayoutRow() As M_NkyKyuyoLayoutRow
            Return CType(Me.NewRow, M_NkyKyuyoLayoutRow)
        End Function

        ''' <summary>
        ''' Called by NewRow and when rows are loaded or merged, so every row of this table is an
        ''' M_NkyKyuyoLayoutRow that has cached its table.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKyuyoLayoutRow(builder)
        End Function

        ''' <summary>
        ''' Tells DataTable which row type to use when it builds typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKyuyoLayoutRow)
        End Function

        ''' <summary>
        ''' The base call comes first, so plain RowChanged subscribers run before the typed event;
        ''' the CType holds for the reason given at NewRowFromBuilder.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoLayoutRowChanged(Me, New M_NkyKyuyoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoLayoutRow), e.Action))
        End Sub

        ''' <summary>
        ''' Same order as OnRowChanged: the base RowChanging event fires, then the typed one, both
        ''' before the change is committed.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoLayoutRowChanging(Me, New M_NkyKyuyoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoLayoutRowDeleted(Me, New M_NkyKyuyoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoLayoutRow), e.Action))
        End Sub

        ''' <summary>
        ''' The Deleting events fire while the row still has its previous state; the Deleted events
        ''' above fire after it has become Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoLayoutRowDeleting(Me, New M_NkyKyuyoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoLayoutRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection outright, unlike DataRow.Delete, which
        ''' marks it Deleted; no pending deletion is kept for later database updates.
        ''' </summary>
        Public Sub RemoveM_NkyKyuyoLayoutRow(ByVal row As M_NkyKyuyoLayoutRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row. Each column has two properties: the N-prefixed one exposes the raw Object, DBNull
    ''' included, and the plain one converts to a typed value.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoLayoutRow
        Inherits DataRow

        ''' <summary>
        ''' Owning table, cached at construction; every property reaches its column name through
        ''' this table's column fields.
        ''' </summary>
        Private tableM_NkyKyuyoLayout As M_NkyKyuyoLayoutDataTable

        ''' <summary>
        ''' Reached only through NewRowFromBuilder, so Me.Table is always an
        ''' M_NkyKyuyoLayoutDataTable here.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoLayout = CType(Me.Table, M_NkyKyuyoLayoutDataTable)
        End Sub

        ''' <summary>
        ''' Raw access returns DBNull.Value as it is instead of converting it, so callers can test
        ''' for it directly.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' The typed getter passes the raw value through NullReplace.NStr before the cast; unlike
        ''' the nullable columns further down, the key properties rewrap no InvalidCastException, so
        ''' any conversion failure surfaces unchanged.
        ''' </summary>
        Public Property JimushoID() As String
            Get
                Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.JimushoIDColumn.ColumnName)), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoLayout.NaibuIDColumn.ColumnName)), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoLayout.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoLayout.KoyouKbnIDColumn.ColumnName)), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoLayout.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuLayoutID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoumokuLayoutIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuLayoutIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuLayoutID() As Integer
            Get
                Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoLayout.KoumokuLayoutIDColumn.ColumnName)), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuLayoutIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.StartYmdColumn.ColumnName)), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Nullable column: an InvalidCastException in the getter is rethrown as
        ''' StrongTypingException with the original as inner exception, a pattern the remaining
        ''' typed getters share. Check IsEndYmdNull first when the value may be DBNull.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName)), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName)), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName)), Integer)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuDisplayName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuDisplayName() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName)), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuHyojiNameKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Boolean column, read through NullReplace.NBool, with the same rewrap on
        ''' InvalidCastException.
        ''' </summary>
        Public Property KoumokuHyojiNameKbn() As Boolean
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName)), Boolean)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Read without NullReplace: DBNull cannot be cast to Byte(), so reading a DBNull
        ''' RowVersion raises StrongTypingException; check IsRowVersionNull first.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return CType(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName)), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Also read without NullReplace, so a stored value that the Date conversion rejects
        ''' surfaces as StrongTypingException rather than InvalidCastException.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' The Null helpers exist only for the eight nullable columns; Set...Null stores
        ''' System.Convert.DBNull, the same value as DBNull.Value.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoLayout.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoLayout.KoumokuKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoLayout.KoumokuIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKoumokuDisplayNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuDisplayNameNull()
            Me(Me.tableM_NkyKyuyoLayout.KoumokuDisplayNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKoumokuHyojiNameKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName)
        End Function

        Public Sub SetKoumokuHyojiNameKbnNull()
            Me(Me.tableM_NkyKyuyoLayout.KoumokuHyojiNameKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoLayout.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoLayout.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoLayout.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Read-only event data built by the table's On... overrides: the affected typed row and the
    ''' DataRowAction reported by the base event.
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoLayoutRowChangeEvent
        Inherits EventArgs

        Private eventRow As M_NkyKyuyoLayoutRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoLayoutRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoLayoutRow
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

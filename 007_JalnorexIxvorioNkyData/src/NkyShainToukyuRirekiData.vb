' Defines a typed ADO.NET DataSet with one table, M_NkyShainToukyuRireki, whose rows are keyed by
' JimushoID, NaibuID, KanriID and StartYmd and also carry amount, grade, update-code, comment,
' version and audit columns. The outer DataSet can build that table from code, from a serialized
' schema, or from XML. After each of these it calls InitVars, which re-reads the table and its
' column references from the live collections. The typed row and event classes depend on those
' cached references. Typed row getters convert values through NullReplace helpers or direct casts,
' while the paired N-prefixed properties expose the raw stored object.
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Diagnostics.DebuggerStepThrough()>  _
Public Class NkyShainToukyuRirekiData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' InitClass uses this as the DataSetName of a freshly built instance. The deserializing paths
    ''' instead take the name from the incoming schema or XML.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyShainToukyuRirekiData"

    ''' <summary>
    ''' Cached reference to the single typed table, returned by the M_NkyShainToukyuRireki property.
    ''' InitClass assigns it and InitVars refreshes it, so it becomes Nothing after the table is
    ''' removed from Tables.
    ''' </summary>
    Private tableM_NkyShainToukyuRireki As M_NkyShainToukyuRirekiDataTable

    ''' <summary>
    ''' Builds the schema in code first, then subscribes SchemaChanged. Because subscribing comes
    ''' after InitClass, the handler only sees collection changes made after construction.
    ''' </summary>
    Public Sub New()

        Call Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler Tables.CollectionChanged, schemaChangedHandler

        ' Relation changes go to the same handler, which acts only on Remove actions.
        AddHandler Relations.CollectionChanged, schemaChangedHandler

    End Sub

    ''' <summary>
    ''' Serialization constructor. When the stream carries an XmlSchema entry, the schema is rebuilt
    ''' from that entry instead of by InitClass, so the restored set matches what was written.
    ''' Otherwise the coded schema is used. In both branches the row data is read afterwards by
    ''' GetSerializationData, once the tables exist.
    ''' </summary>
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)

        ' Nothing means no schema entry was stored, so the coded schema from InitClass is used
        ' instead.
        If Not strSchema Is Nothing Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet

            ' Only schema is read here: the temporary DataSet gets tables, columns and constraints
            ' but no rows.
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))

            ' Adds only a typed table shell. The copy constructor takes table-level settings but
            ' no columns, so the columns arrive through the Merge below, which adds missing
            ' schema. If the schema has no table of this name, no typed table is created.
            If Not ds.Tables("M_NkyShainToukyuRireki") Is Nothing Then Tables.Add(New M_NkyShainToukyuRirekiDataTable(ds.Tables("M_NkyShainToukyuRireki")))

            ' Dataset-level settings come from the serialized schema so they match what was
            ' written, not the InitClass defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints

            ' MissingSchemaAction.Add makes Merge create the columns and constraints the shell
            ' table lacks. preserveChanges False lets incoming values take precedence over
            ' existing ones.
            Merge(ds, False, System.Data.MissingSchemaAction.Add)

            ' Must run after Merge. Before it, the typed table has no columns, so every cached
            ' column field would be Nothing and every typed row property would fail.
            InitVars()
        Else
            Call Me.InitClass()
        End If

        ' Loads row data into the tables that now exist, so it has to follow the schema restore or
        ' InitClass.
        Me.GetSerializationData(info, context)

        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler Tables.CollectionChanged, schemaChangedHandler

        AddHandler Relations.CollectionChanged, schemaChangedHandler

    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the table up again, so it reflects the last
    ''' InitClass or InitVars. It is hidden from the property browser, but the designer serializes
    ''' its contents.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property M_NkyShainToukyuRireki() As M_NkyShainToukyuRirekiDataTable

        Get

            Return Me.tableM_NkyShainToukyuRireki

        End Get

    End Property

    ''' <summary>
    ''' The base clone produces a new instance of this type with the copied schema. InitVars then
    ''' rebinds the clone's cached table and column fields to whatever table the clone's own Tables
    ''' collection holds, so the typed property on the clone does not point at stale objects.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet

        Dim cln As NkyShainToukyuRirekiData = CType(MyBase.Clone, NkyShainToukyuRirekiData)

        cln.InitVars()

        Return cln

    End Function

    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations keeps designers from writing out the
    ''' Tables and Relations collections. The schema is defined in InitClass instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Called when the set is read from XML through IXmlSerializable. Reset first empties the
    ''' current schema and data. The same shell-plus-Merge sequence as the serialization constructor
    ''' then rebuilds the typed table from whatever the XML holds.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)

        Me.Reset()
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
        ' ReadXml reads schema and data together into the temporary set, so both columns and rows
        ' reach this set through the Merge.
        ds.ReadXml(reader)

        ' If the XML holds no table of this name, no typed table is added, and InitVars later
        ' leaves the cached field Nothing. Other tables in the XML still arrive untyped through
        ' the Merge.
        If Not ds.Tables("M_NkyShainToukyuRireki") Is Nothing Then Tables.Add(New M_NkyShainToukyuRirekiDataTable(ds.Tables("M_NkyShainToukyuRireki")))

        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints

        ' Incoming values overwrite rather than preserve existing ones. Because Reset ran first,
        ' this set starts empty anyway.
        Merge(ds, False, System.Data.MissingSchemaAction.Add)

        ' Run last so the cached fields refer to the table and columns the Merge produced.
        InitVars()

    End Sub

    ''' <summary>
    ''' Produces the XmlSchema reported for XML serialization by writing this set's schema into
    ''' memory and parsing it back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema

        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream

        WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))

        ' Rewinds after writing. Without it, the reader would start at the end of the stream and
        ' find no schema.
        stream.Position = 0

        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)

    End Function

    ''' <summary>
    ''' Looks the table up by name in Tables, then lets the table re-read its column fields. It is
    ''' called after deserialization, XML reading, cloning and table removal. The cached field
    ''' becomes Nothing when no table of this name exists. The CType throws InvalidCastException if
    ''' a table of that name is a plain DataTable.
    ''' </summary>
    Friend Sub InitVars()

        Me.tableM_NkyShainToukyuRireki = CType(Me.Tables("M_NkyShainToukyuRireki"), M_NkyShainToukyuRirekiDataTable)

        ' Skips column rebinding when the table is absent or was just removed.
        If Not Me.tableM_NkyShainToukyuRireki Is Nothing Then

            Me.tableM_NkyShainToukyuRireki.InitVars()

        End If

    End Sub

    ''' <summary>
    ''' Builds the coded schema. It sets dataset settings first, then adds one typed table whose own
    ''' InitClass supplies the columns and key.
    ''' </summary>
    Private Sub InitClass()

        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' A fixed culture makes locale-dependent comparison and formatting inside the set
        ' independent of the machine's culture.
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        ' The table does not set its own value, so it inherits this case-insensitive comparison.
        ' Key values such as JimushoID "ab" and "AB", with the other three key parts equal,
        ' therefore count as duplicates.
        Me.CaseSensitive = False
        ' With constraints enforced, adding a row with a duplicate key or a null key column throws
        ' at once.
        Me.EnforceConstraints = True
        Me.tableM_NkyShainToukyuRireki = New M_NkyShainToukyuRirekiDataTable
        Tables.Add(Me.tableM_NkyShainToukyuRireki)

    End Sub

    ''' <summary>
    ''' Designer hook found by its naming pattern. False keeps the table property out of
    ''' designer-generated code.
    ''' </summary>
    Private Function ShouldSerializeM_NkyShainToukyuRireki() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Only removals are handled. After a table or relation is removed, InitVars re-resolves the
    ''' cached table, which becomes Nothing if this table was the one removed. Additions are ignored
    ''' because the constructors and the XML path call InitVars themselves.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)

        If e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove Then

            Me.InitVars()

        End If

    End Sub

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class M_NkyShainToukyuRirekiDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column references that the row class uses to get column names. InitClass creates
        ''' them, and InitVars re-reads them by name after a schema rebuild. A field stays Nothing
        ''' if its column is absent.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnKenpoHoushu As Global.System.Data.DataColumn

        Private columnKounenHoushu As Global.System.Data.DataColumn

        Private columnKenpoToukyu As Global.System.Data.DataColumn

        Private columnKounenToukyu As Global.System.Data.DataColumn

        Private columnHeikinHoushu As Global.System.Data.DataColumn

        Private columnMikomiHoushuTsuka As Global.System.Data.DataColumn

        Private columnMikomiHoushuGenbutsu As Global.System.Data.DataColumn

        Private columnRirekiUpdateKbn As Global.System.Data.DataColumn

        Private columnComment As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds the full coded schema. CreateInstance also uses this constructor, so clones start
        ''' from the same columns before the base copy.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyShainToukyuRireki")

            Call Me.InitClass()

        End Sub

        ''' <summary>
        ''' Copies table-level settings from a schema-only or XML-loaded table, but no columns or
        ''' rows. Those come later through the owning DataSet's Merge. Callers pass a table taken
        ''' from a DataSet's Tables, so table.DataSet is set.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)

            ' Case sensitivity, locale and namespace are copied only where the source table
            ' overrode its DataSet's value. When they match, the typed table keeps following its
            ' own DataSet. For example, a source table set to CaseSensitive True inside a DataSet
            ' set to False keeps True here.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then

                Me.CaseSensitive = table.CaseSensitive

            End If

            ' Locales are compared by their name strings, so two CultureInfo objects for the same
            ' culture count as equal.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then

                Me.Locale = table.Locale

            End If

            If table.Namespace <> table.DataSet.Namespace Then

                Me.Namespace = table.Namespace

            End If

            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, unlike the
            ' three inherited settings above.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression

        End Sub

        ''' <summary>
        ''' Same number as Rows.Count, which includes rows marked Deleted until their changes are
        ''' accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer

            Get

                Return Me.Rows.Count

            End Get

        End Property

        ''' <summary>
        ''' These Friend accessors only return the fields cached by InitClass or InitVars. The row
        ''' class reads ColumnName from them on every property access.
        ''' </summary>
        Friend ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnJimushoID

            End Get

        End Property

        Friend ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnNaibuID

            End Get

        End Property

        Friend ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnKanriID

            End Get

        End Property

        Friend ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnStartYmd

            End Get

        End Property

        Friend ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnEndYmd

            End Get

        End Property

        Friend ReadOnly Property KenpoHoushuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnKenpoHoushu

            End Get

        End Property

        Friend ReadOnly Property KounenHoushuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnKounenHoushu

            End Get

        End Property

        Friend ReadOnly Property KenpoToukyuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnKenpoToukyu

            End Get

        End Property

        Friend ReadOnly Property KounenToukyuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnKounenToukyu

            End Get

        End Property

        Friend ReadOnly Property HeikinHoushuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnHeikinHoushu

            End Get

        End Property

        Friend ReadOnly Property MikomiHoushuTsukaColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnMikomiHoushuTsuka

            End Get

        End Property

        Friend ReadOnly Property MikomiHoushuGenbutsuColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnMikomiHoushuGenbutsu

            End Get

        End Property

        Friend ReadOnly Property RirekiUpdateKbnColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnRirekiUpdateKbn

            End Get

        End Property

        Friend ReadOnly Property CommentColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnComment

            End Get

        End Property

        Friend ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnRowVersion

            End Get

        End Property

        Friend ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnLastUpdateUserID

            End Get

        End Property

        Friend ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn

            Get

                Return Me.columnLastUpdateTime

            End Get

        End Property

        ''' <summary>
        ''' The index is a position in Rows, not a key, and an out-of-range index throws from Rows.
        ''' The cast holds because NewRowFromBuilder creates every row of this table as the typed
        ''' row class.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainToukyuRirekiRow

            Get

                Return CType(Me.Rows(index),M_NkyShainToukyuRirekiRow)

            End Get

        End Property

        ''' <summary>
        ''' These four typed events are raised by the On overrides below, after the base DataTable
        ''' handling, and they carry the row already cast.
        ''' </summary>
        Public Event M_NkyShainToukyuRirekiRowChanged As M_NkyShainToukyuRirekiRowChangeEventHandler

        Public Event M_NkyShainToukyuRirekiRowChanging As M_NkyShainToukyuRirekiRowChangeEventHandler

        Public Event M_NkyShainToukyuRirekiRowDeleted As M_NkyShainToukyuRirekiRowChangeEventHandler

        Public Event M_NkyShainToukyuRirekiRowDeleting As M_NkyShainToukyuRirekiRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created by NewM_NkyShainToukyuRirekiRow. Constraints are checked on add, so a
        ''' duplicate or null key throws here.
        ''' </summary>
        Public Overloads Sub AddM_NkyShainToukyuRirekiRow(ByVal row As M_NkyShainToukyuRirekiRow)

            Me.Rows.Add(row)

        End Sub

        ''' <summary>
        ''' Values are assigned through ItemArray by position, so they must follow the column order
        ''' of InitClass. For example, passing "J1", 5, 7 first stores J1 in JimushoID, 5 in NaibuID
        ''' and 7 in KanriID. Value-type parameters cannot carry DBNull, so use the row's Set...Null
        ''' methods afterwards to clear a nullable column.
        ''' </summary>
        Public Overloads Function AddM_NkyShainToukyuRirekiRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal KenpoHoushu As Decimal, ByVal KounenHoushu As Decimal, ByVal KenpoToukyu As Integer, ByVal KounenToukyu As Integer, ByVal HeikinHoushu As Decimal, ByVal MikomiHoushuTsuka As Decimal, ByVal MikomiHoushuGenbutsu As Decimal, ByVal RirekiUpdateKbn As String, ByVal Comment As String, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyShainToukyuRirekiRow

            Dim rowM_NkyShainToukyuRirekiRow As M_NkyShainToukyuRirekiRow = CType(Me.NewRow,M_NkyShainToukyuRirekiRow)

            rowM_NkyShainToukyuRirekiRow.ItemArray = New Object() {JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu, KenpoToukyu, KounenToukyu, HeikinHoushu, MikomiHoushuTsuka, MikomiHoushuGenbutsu, RirekiUpdateKbn, Comment, RowVersion, LastUpdateUserID, LastUpdateTime}

            ' The row is added only after every value is set, so the key and AllowDBNull checks
            ' see the complete row.
            Me.Rows.Add(rowM_NkyShainToukyuRirekiRow)

            Return rowM_NkyShainToukyuRirekiRow

        End Function

        ''' <summary>
        ''' Rows.Find works because InitClass marked the four-column unique constraint as the
        ''' primary key. The arguments must follow that key order, and Nothing is returned when no
        ''' row matches.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKanriIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String) As M_NkyShainToukyuRirekiRow

            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, StartYmd}),M_NkyShainToukyuRirekiRow)

        End Function

        ''' <summary>
        ''' Enumerates Rows, so For Each over the table yields the typed row objects typed as
        ''' Object. The caller casts them.
        ''' </summary>
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator

            Return Me.Rows.GetEnumerator

        End Function

        ''' <summary>
        ''' The base clone creates the copy through CreateInstance and copies the schema. InitVars
        ''' then points the clone's cached column fields at the clone's own columns, not this
        ''' table's.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable

            Dim cln As M_NkyShainToukyuRirekiDataTable = CType(MyBase.Clone, M_NkyShainToukyuRirekiDataTable)

            cln.InitVars()

            Return cln

        End Function

        ''' <summary>
        ''' Returning the typed table keeps Clone and Copy results typed, which the CType in Clone
        ''' depends on.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable

            Return New M_NkyShainToukyuRirekiDataTable

        End Function

        ''' <summary>
        ''' Looks each column up by name in the current schema. A name that is missing leaves its
        ''' field Nothing, and any row property using that field then fails. These names must match
        ''' the ones created in InitClass.
        ''' </summary>
        Friend Sub InitVars()

            Me.columnJimushoID = Me.Columns("JimushoID")

            Me.columnNaibuID = Me.Columns("NaibuID")

            Me.columnKanriID = Me.Columns("KanriID")

            Me.columnStartYmd = Me.Columns("StartYmd")

            Me.columnEndYmd = Me.Columns("EndYmd")

            Me.columnKenpoHoushu = Me.Columns("KenpoHoushu")

            Me.columnKounenHoushu = Me.Columns("KounenHoushu")

            Me.columnKenpoToukyu = Me.Columns("KenpoToukyu")

            Me.columnKounenToukyu = Me.Columns("KounenToukyu")

            Me.columnHeikinHoushu = Me.Columns("HeikinHoushu")

            Me.columnMikomiHoushuTsuka = Me.Columns("MikomiHoushuTsuka")

            Me.columnMikomiHoushuGenbutsu = Me.Columns("MikomiHoushuGenbutsu")

            Me.columnRirekiUpdateKbn = Me.Columns("RirekiUpdateKbn")

            Me.columnComment = Me.Columns("Comment")

            Me.columnRowVersion = Me.Columns("RowVersion")

            Me.columnLastUpdateUserID = Me.Columns("LastUpdateUserID")

            Me.columnLastUpdateTime = Me.Columns("LastUpdateTime")

        End Sub

        ''' <summary>
        ''' The order of the columns added here fixes the ItemArray order that
        ''' AddM_NkyShainToukyuRirekiRow relies on.
        ''' </summary>
        Private Sub InitClass()

            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnJimushoID)

            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnNaibuID)

            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnKanriID)

            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnStartYmd)

            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnEndYmd)

            Me.columnKenpoHoushu = New Global.System.Data.DataColumn("KenpoHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnKenpoHoushu)

            Me.columnKounenHoushu = New Global.System.Data.DataColumn("KounenHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnKounenHoushu)

            Me.columnKenpoToukyu = New Global.System.Data.DataColumn("KenpoToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnKenpoToukyu)

            Me.columnKounenToukyu = New Global.System.Data.DataColumn("KounenToukyu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnKounenToukyu)

            Me.columnHeikinHoushu = New Global.System.Data.DataColumn("HeikinHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnHeikinHoushu)

            Me.columnMikomiHoushuTsuka = New Global.System.Data.DataColumn("MikomiHoushuTsuka", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnMikomiHoushuTsuka)

            Me.columnMikomiHoushuGenbutsu = New Global.System.Data.DataColumn("MikomiHoushuGenbutsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnMikomiHoushuGenbutsu)

            Me.columnRirekiUpdateKbn = New Global.System.Data.DataColumn("RirekiUpdateKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnRirekiUpdateKbn)

            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnComment)

            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnRowVersion)

            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnLastUpdateUserID)

            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)

            Me.Columns.Add(Me.columnLastUpdateTime)

            ' A unique constraint over the four key columns, with isPrimaryKey True, so those
            ' columns also become the table's PrimaryKey used by Rows.Find. Two rows equal in all
            ' four values are rejected. Rows that differ in any one of them, for instance only in
            ' StartYmd, are both allowed.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("NkyShainToukyuRirekiDataKey1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, True))

            ' The key columns reject DBNull, so a new row needs all four set before it is added to
            ' the table.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Creates a detached typed row with this table's columns. It joins the table only through
        ''' AddM_NkyShainToukyuRirekiRow or Rows.Add.
        ''' </summary>
        Public Function NewM_NkyShainToukyuRirekiRow() As M_NkyShainToukyuRirekiRow

            Return CType(Me.NewRow,M_NkyShainToukyuRirekiRow)

        End Function

        ''' <summary>
        ''' NewRow and data loading call this hook. Making every row the typed class is what the
        ''' CType casts in this table and in the events rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow

            Return New M_NkyShainToukyuRirekiRow(builder)

        End Function

        ''' <summary>
        ''' Tells the base table which row class it holds, so arrays of rows it builds use that
        ''' type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type

            Return GetType(M_NkyShainToukyuRirekiRow)

        End Function

        ''' <summary>
        ''' Base handling runs first, then the typed event is raised with the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanged(e)

            RaiseEvent M_NkyShainToukyuRirekiRowChanged(Me, New M_NkyShainToukyuRirekiRowChangeEvent(CType(e.Row,M_NkyShainToukyuRirekiRow), e.Action))

        End Sub

        ''' <summary>
        ''' Same pattern for a change that is about to be applied to the row.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowChanging(e)

            RaiseEvent M_NkyShainToukyuRirekiRowChanging(Me, New M_NkyShainToukyuRirekiRowChangeEvent(CType(e.Row,M_NkyShainToukyuRirekiRow), e.Action))

        End Sub

        ''' <summary>
        ''' Same pattern after a row has been deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleted(e)

            RaiseEvent M_NkyShainToukyuRirekiRowDeleted(Me, New M_NkyShainToukyuRirekiRowChangeEvent(CType(e.Row,M_NkyShainToukyuRirekiRow), e.Action))

        End Sub

        ''' <summary>
        ''' Same pattern before a row is deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)

            MyBase.OnRowDeleting(e)

            RaiseEvent M_NkyShainToukyuRirekiRowDeleting(Me, New M_NkyShainToukyuRirekiRowChangeEvent(CType(e.Row,M_NkyShainToukyuRirekiRow), e.Action))

        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out of the collection entirely. Row.Delete, by contrast, only
        ''' marks it Deleted and keeps it for later change processing.
        ''' </summary>
        Public Sub RemoveM_NkyShainToukyuRirekiRow(ByVal row As M_NkyShainToukyuRirekiRow)

            Me.Rows.Remove(row)

        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class M_NkyShainToukyuRirekiRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The typed table, cached once in the constructor and used by every property to find
        ''' column names.
        ''' </summary>
        Private tableM_NkyShainToukyuRireki As M_NkyShainToukyuRirekiDataTable

        ''' <summary>
        ''' Rows of this class are built by the table's NewRowFromBuilder, so Table is the typed
        ''' table and the cast succeeds.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)

            Me.tableM_NkyShainToukyuRireki = CType(Me.Table, M_NkyShainToukyuRirekiDataTable)

        End Sub

        ''' <summary>
        ''' The N-prefixed properties read and write the raw stored Object. DBNull comes back
        ''' unchanged and can be assigned directly. The plain-named properties convert instead.
        ''' </summary>
        Public Property NJimushoID() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.JimushoIDColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.JimushoIDColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' JimushoID is a key column that rejects DBNull, so this getter has no cast guard. The
        ''' stored value still passes through NullReplace.NStr.
        ''' </summary>
        Public Property JimushoID() As String

            Get

                Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.JimushoIDColumn.ColumnName))

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.JimushoIDColumn.ColumnName) = value

            End Set

        End Property

        Public Property NNaibuID() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.NaibuIDColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.NaibuIDColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' NaibuID is converted through NullReplace.NInt. As a key column it has no DBNull guard.
        ''' </summary>
        Public Property NaibuID() As Integer

            Get

                Return NullReplace.NInt(Me(Me.tableM_NkyShainToukyuRireki.NaibuIDColumn.ColumnName))

            End Get

            Set(ByVal value As Integer)

                Me(Me.tableM_NkyShainToukyuRireki.NaibuIDColumn.ColumnName) = value

            End Set

        End Property

        Public Property NKanriID() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.KanriIDColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.KanriIDColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Same for KanriID, another of the four key columns.
        ''' </summary>
        Public Property KanriID() As Integer

            Get

                Return NullReplace.NInt(Me(Me.tableM_NkyShainToukyuRireki.KanriIDColumn.ColumnName))

            End Get

            Set(ByVal value As Integer)

                Me(Me.tableM_NkyShainToukyuRireki.KanriIDColumn.ColumnName) = value

            End Set

        End Property

        Public Property NStartYmd() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.StartYmdColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.StartYmdColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' StartYmd is the fourth key part and is stored as a string, so its getter follows the
        ''' same unguarded NStr pattern as JimushoID.
        ''' </summary>
        Public Property StartYmd() As String

            Get

                Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.StartYmdColumn.ColumnName))

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.StartYmdColumn.ColumnName) = value

            End Set

        End Property

        Public Property NEndYmd() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Getters for the optional columns wrap the conversion in Try and rethrow an
        ''' InvalidCastException as StrongTypingException, keeping the original as the inner
        ''' exception. Whether a DBNull value reaches that path depends on what NullReplace.NStr
        ''' does with it. Call IsEndYmdNull first when null must be told apart from a value.
        ''' </summary>
        Public Property EndYmd() As String

            Get

                Try

                    Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName) = value

            End Set

        End Property

        Public Property NKenpoHoushu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Converted to Decimal by NullReplace.NDec under the same guard. The other amount columns
        ''' below follow this pattern.
        ''' </summary>
        Public Property KenpoHoushu() As Decimal

            Get

                Try

                    Return NullReplace.NDec(Me(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NKounenHoushu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName) = value

            End Set

        End Property

        Public Property KounenHoushu() As Decimal

            Get

                Try

                    Return NullReplace.NDec(Me(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NKenpoToukyu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' The grade columns use NullReplace.NInt under the same guard.
        ''' </summary>
        Public Property KenpoToukyu() As Integer

            Get

                Try

                    Return NullReplace.NInt(Me(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NKounenToukyu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName) = value

            End Set

        End Property

        Public Property KounenToukyu() As Integer

            Get

                Try

                    Return NullReplace.NInt(Me(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Integer)

                Me(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NHeikinHoushu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName) = value

            End Set

        End Property

        Public Property HeikinHoushu() As Decimal

            Get

                Try

                    Return NullReplace.NDec(Me(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NMikomiHoushuTsuka() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName) = value

            End Set

        End Property

        Public Property MikomiHoushuTsuka() As Decimal

            Get

                Try

                    Return NullReplace.NDec(Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName) = value

            End Set

        End Property

        Public Property NMikomiHoushuGenbutsu() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName) = value

            End Set

        End Property

        Public Property MikomiHoushuGenbutsu() As Decimal

            Get

                Try

                    Return NullReplace.NDec(Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Decimal)

                Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName) = value

            End Set

        End Property

        Public Property NRirekiUpdateKbn() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Same guarded NStr conversion for the update-code column.
        ''' </summary>
        Public Property RirekiUpdateKbn() As String

            Get

                Try

                    Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName) = value

            End Set

        End Property

        Public Property NComment() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName) = value

            End Set

        End Property

        Public Property Comment() As String

            Get

                Try

                    Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName) = value

            End Set

        End Property

        Public Property NRowVersion() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Unlike the other optional properties, this one uses a direct CType to Byte(). A DBNull
        ''' value therefore raises InvalidCastException, which is rethrown as StrongTypingException,
        ''' so check IsRowVersionNull first.
        ''' </summary>
        Public Property RowVersion() As Byte()

            Get

                Try

                    Return CType(Me(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName),Byte())

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Byte())

                Me(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName) = value

            End Set

        End Property

        Public Property NLastUpdateUserID() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName) = value

            End Set

        End Property

        Public Property LastUpdateUserID() As String

            Get

                Try

                    Return NullReplace.NStr(Me(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName))

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As String)

                Me(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName) = value

            End Set

        End Property

        Public Property NLastUpdateTime() As Object

            Get

                Return Me(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName)

            End Get

            Set(ByVal value As Object)

                Me(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Also a direct CType, to Date, so DBNull here always ends in StrongTypingException. There
        ''' is no NullReplace fallback.
        ''' </summary>
        Public Property LastUpdateTime() As Date

            Get

                Try

                    Return CType(Me(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName),Date)

                Catch e As Global.System.InvalidCastException

                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)

                End Try

            End Get

            Set(ByVal value As Date)

                Me(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName) = value

            End Set

        End Property

        ''' <summary>
        ''' Is...Null and Set...Null pairs exist only for the optional columns. The four key columns
        ''' have none because InitClass sets AllowDBNull False on them.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName)

        End Function

        Public Sub SetEndYmdNull()

            ' Convert.DBNull is DBNull.Value. Storing it is how a column is cleared, since the
            ' typed setters take value types or strings.
            Me(Me.tableM_NkyShainToukyuRireki.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        ''' <summary>
        ''' IsNull checks the stored value for DBNull without any conversion, so it never throws the
        ''' way the typed getters can.
        ''' </summary>
        Public Function IsKenpoHoushuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName)

        End Function

        Public Sub SetKenpoHoushuNull()

            Me(Me.tableM_NkyShainToukyuRireki.KenpoHoushuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsKounenHoushuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName)

        End Function

        Public Sub SetKounenHoushuNull()

            Me(Me.tableM_NkyShainToukyuRireki.KounenHoushuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsKenpoToukyuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName)

        End Function

        Public Sub SetKenpoToukyuNull()

            Me(Me.tableM_NkyShainToukyuRireki.KenpoToukyuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsKounenToukyuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName)

        End Function

        Public Sub SetKounenToukyuNull()

            Me(Me.tableM_NkyShainToukyuRireki.KounenToukyuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsHeikinHoushuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName)

        End Function

        Public Sub SetHeikinHoushuNull()

            Me(Me.tableM_NkyShainToukyuRireki.HeikinHoushuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsMikomiHoushuTsukaNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName)

        End Function

        Public Sub SetMikomiHoushuTsukaNull()

            Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuTsukaColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsMikomiHoushuGenbutsuNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName)

        End Function

        Public Sub SetMikomiHoushuGenbutsuNull()

            Me(Me.tableM_NkyShainToukyuRireki.MikomiHoushuGenbutsuColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsRirekiUpdateKbnNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName)

        End Function

        Public Sub SetRirekiUpdateKbnNull()

            Me(Me.tableM_NkyShainToukyuRireki.RirekiUpdateKbnColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsCommentNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName)

        End Function

        Public Sub SetCommentNull()

            Me(Me.tableM_NkyShainToukyuRireki.CommentColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        ''' <summary>
        ''' Testing this before reading RowVersion avoids the StrongTypingException raised by that
        ''' getter's direct cast.
        ''' </summary>
        Public Function IsRowVersionNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName)

        End Function

        Public Sub SetRowVersionNull()

            Me(Me.tableM_NkyShainToukyuRireki.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName)

        End Function

        Public Sub SetLastUpdateUserIDNull()

            Me(Me.tableM_NkyShainToukyuRireki.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

        ''' <summary>
        ''' Same purpose for LastUpdateTime, whose getter also casts directly and cannot return a
        ''' substitute for null.
        ''' </summary>
        Public Function IsLastUpdateTimeNull() As Boolean

            Return Me.IsNull(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName)

        End Function

        Public Sub SetLastUpdateTimeNull()

            Me(Me.tableM_NkyShainToukyuRireki.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull

        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class M_NkyShainToukyuRirekiRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row and action are set once in the constructor and exposed read-only through Row and
        ''' Action.
        ''' </summary>
        Private eventRow As M_NkyShainToukyuRirekiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Built by the table's On overrides, with the row already cast from the base
        ''' DataRowChangeEventArgs.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyShainToukyuRirekiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()

            Me.eventRow = row
            Me.eventAction = action

        End Sub

        Public ReadOnly Property Row() As M_NkyShainToukyuRirekiRow

            Get

                Return Me.eventRow

            End Get

        End Property

        ''' <summary>
        ''' DataRowAction tells handlers which kind of change occurred, such as Add, Change or
        ''' Delete.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction

            Get

                Return Me.eventAction

            End Get

        End Property

    End Class

    ''' <summary>
    ''' Signature shared by the table's four typed row events. The sender passed by those overrides
    ''' is the table itself.
    ''' </summary>
    Public Delegate Sub M_NkyShainToukyuRirekiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainToukyuRirekiRowChangeEvent)

End Class

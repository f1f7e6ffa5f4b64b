' Holds rows of one table, M_NkyShainFuyoNinzu, inside a DataSet that can be sent and rebuilt as
' binary or XML. Each row is keyed on JimushoID, NaibuID, KanriID and StartYmd and carries pairs
' of an Integer count and a Boolean flag, plus row-version and last-update columns. The outer
' dataset builds the typed table in InitClass and keeps a cached reference to it, which InitVars
' refreshes whenever a table is removed, the dataset is cloned, or it is rebuilt from a serialized
' stream. The table class creates the columns and primary key, hands out typed rows through
' NewRowFromBuilder and re-raises row events with typed arguments. Each row exposes its 32 cached
' columns twice: an N-prefixed Object property with the raw stored value, DBNull included, and a
' typed property that converts it. The schema provider methods publish an XML schema and add it to
' a schema set only when no byte-identical one is already there.
Option Strict Off
Option Explicit On

''' <summary>
'''NkyShainFuyoNinzuData に対する厳密に型指定されたデータセットを表します。
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyShainFuyoNinzuData"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class NkyShainFuyoNinzuData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' InitClass assigns this to DataSetName, so a newly built dataset writes its XML under this
    ''' root name. It matches the XmlRootAttribute on the class, so readers of the XML and the type
    ''' itself agree on the element name.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyShainFuyoNinzuData"

    ''' <summary>
    ''' Cached reference to the single typed table, read by the M_NkyShainFuyoNinzu property without
    ''' a lookup in Tables. InitVars must run after any step that replaces or removes the table.
    ''' Otherwise the property hands out a table that is no longer part of this dataset.
    ''' </summary>
    Private tableM_NkyShainFuyoNinzu As M_NkyShainFuyoNinzuDataTable

    ''' <summary>
    ''' Backs the overridden SchemaSerializationMode. The override keeps the value in this class
    ''' rather than in the base, which is why Clone copies it onto the clone explicitly. The read
    ''' paths test the mode recorded in the incoming stream, not this field.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass so the table, its columns and its key constraint
        ' are committed as one schema change rather than one at a time.
        Me.BeginInit()
        Me.InitClass()
        ' The same handler is hooked to both collections so that removing a table or a relation
        ' later re-syncs the cached table field through InitVars. It is attached after InitClass
        ' has already added the table.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        ' EndInit closes the bracket opened before InitClass. Only after this point does the
        ' dataset behave as fully initialised for callers.
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passes False so the base constructor does not build the schema itself. This constructor
        ' then chooses how to rebuild it, depending on whether the data arrived in binary form or
        ' as XML schema text.
        MyBase.New(info, context, False)
        ' In the binary case the base has already restored the tables with their own types, and
        ' the typed table's serialization constructor has bound its column fields. So only the
        ' dataset's cached field needs re-binding, and InitVars(False) skips the table's InitVars.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            ' The handlers must be attached here because the Return below skips the common tail of
            ' the constructor that attaches them for the XML paths.
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XmlSchema entry holds the schema as text, and both XML branches below parse it. The
        ' row data is loaded separately, later, by GetSerializationData.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' IncludeSchema means the schema travelled with the data. It is first parsed into a
        ' throwaway DataSet and then transplanted, so the table that ends up in this dataset is
        ' the typed table class rather than a plain DataTable.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Temporary dataset used only to parse the schema text; nothing in this instance
            ' changes until its settings are copied across.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' InitVars later casts the table found under this name to
            ' M_NkyShainFuyoNinzuDataTable. So a typed wrapper must be in place before Merge, or
            ' Merge would bring in a plain DataTable and the cast would fail.
            If (Not (ds.Tables("M_NkyShainFuyoNinzu")) Is Nothing) Then
                ' The wrapper starts with no columns, because its constructor copies only the name
                ' and table-level settings. Merge below supplies the columns and constraints.
                MyBase.Tables.Add(New M_NkyShainFuyoNinzuDataTable(ds.Tables("M_NkyShainFuyoNinzu")))
            End If
            ' Dataset-level settings are copied from the parsed schema before merging, so string
            ' comparisons and constraint checking during and after the merge follow the serialized
            ' values.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' Carrying EnforceConstraints across decides whether the four-column primary key is
            ' checked when rows are loaded afterwards.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge create the columns and constraints that the empty
            ' typed wrapper lacks. Passing False for preserveChanges lets incoming values win over
            ' any existing ones.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Runs after Merge so the cached column fields bind to the columns Merge has just
            ' created; calling it earlier would leave every column field Nothing.
            Me.InitVars()
        Else
            ' When the schema was excluded, it is read directly into this instance, which already
            ' has the typed table from the schema built at construction.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the serialized rows. It must come after the schema steps above, because the rows
        ' are matched against the columns that now exist.
        Me.GetSerializationData(info, context)
        ' Attached last, so the table additions made while rebuilding the schema are not routed
        ' through SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyShainFuyoNinzu() As M_NkyShainFuyoNinzuDataTable
        Get
            ' Returns the cached field rather than looking the table up by name. After the table
            ' is removed and SchemaChanged has run InitVars, this returns Nothing.
            Return Me.tableM_NkyShainFuyoNinzu
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' Returns the value kept in this class. InitClass sets it to IncludeSchema and Clone
            ' copies it, so a clone serializes the same way as its source.
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            ' Only stores the value; the choice takes effect the next time the dataset is
            ' serialized.
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadows the base property only to hide it from designer serialization; the
            ' collection returned is the base one, unchanged.
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same reason as Tables. This class never creates a relation, so the collection stays
            ' empty unless callers add to it.
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base calls this override to build the schema of the typed dataset. It runs the same
        ' InitClass as the public constructor inside an init bracket, but it does not attach the
        ' schema-change handlers.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base clone creates a new instance of this type with the schema copied. Its cached
        ' table field must then be pointed at the clone's own table, which InitVars does by
        ' looking the table up by name.
        Dim cln As NkyShainFuyoNinzuData = CType(MyBase.Clone, NkyShainFuyoNinzuData)
        cln.InitVars()
        ' Copied by hand because the mode lives in this class's own field, which the base clone
        ' knows nothing about.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps designers from writing out the Tables collection, because the
        ' typed dataset recreates its table itself in InitClass.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same as ShouldSerializeTables: relations are not written out by designers.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' The incoming XML says whether it carries its schema inline. If it does, the dataset is
        ' cleared and rebuilt exactly as in the deserialization constructor, so the table ends up
        ' as the typed class again.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset removes the current table. SchemaChanged sees the removal and runs InitVars,
            ' which leaves the cached field Nothing until the rebuild below re-binds it.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Reads both the schema and the rows into the temporary dataset. The rows reach this
            ' instance through Merge below.
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyShainFuyoNinzu")) Is Nothing) Then
                ' A typed wrapper is added first so the Merge that follows fills
                ' M_NkyShainFuyoNinzuDataTable instead of a plain DataTable, which the cast in
                ' InitVars requires.
                MyBase.Tables.Add(New M_NkyShainFuyoNinzuDataTable(ds.Tables("M_NkyShainFuyoNinzu")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge adds the columns and constraints to the empty typed wrapper and copies the
            ' rows in, with incoming values overwriting any existing ones.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Re-binds the dataset field and the column fields to the table and columns the merge
            ' just produced.
            Me.InitVars()
        Else
            ' Without an inline schema the XML is read into the existing schema, so only columns
            ' that already exist here receive values.
            Me.ReadXml(reader)
            ' Called again in case ReadXml changed the table collection.
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and read back, because XmlSchema objects are obtained by
        ' parsing, not directly from the DataSet.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream before parsing. Without this the reader would start at the end of the
        ' written schema and find nothing to read.
        stream.Position = 0
        ' No validation handler is given, so schema errors found while parsing surface as
        ' exceptions to the caller.
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        ' The usual form of the call: re-binds the dataset field and then the table's column
        ' fields.
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looks the table up by name. The indexer yields Nothing when no table has this name,
        ' which then leaves the field Nothing. A table stored under this name that is not the
        ' typed class makes the cast throw.
        Me.tableM_NkyShainFuyoNinzu = CType(MyBase.Tables("M_NkyShainFuyoNinzu"), M_NkyShainFuyoNinzuDataTable)
        ' With initTable False only the dataset field is refreshed. This suits the binary path,
        ' where the table has already bound its own columns.
        If (initTable = True) Then
            ' Guards the case where the table has been removed, so InitVars is never called on
            ' Nothing.
            If (Not (Me.tableM_NkyShainFuyoNinzu) Is Nothing) Then
                Me.tableM_NkyShainFuyoNinzu.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        ' The name comes from TypeDataSetId and appears as the root element when the dataset
        ' writes XML.
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' With constraints enforced, the primary key is checked on every add or change. A second
        ' row with the same four key values is rejected with a ConstraintException instead of
        ' being stored.
        Me.EnforceConstraints = True
        ' IncludeSchema makes serialized output carry the schema, which drives the first branch of
        ' the deserialization constructor and of ReadXmlSerializable.
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The field is set before the table is added, so the M_NkyShainFuyoNinzu property works
        ' even if nothing triggers InitVars later.
        Me.tableM_NkyShainFuyoNinzu = New M_NkyShainFuyoNinzuDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainFuyoNinzu)
        ' Case-sensitive comparison applies to string key values: JimushoID "a1" and "A1" count as
        ' different keys for Find and for the unique constraint.
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyShainFuyoNinzu() As Boolean
        ' Always False, so designers never write out the table property; the table is rebuilt by
        ' InitClass.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals re-sync the cached field. A table added later under the same name is
        ' picked up only when InitVars runs through another path, such as Clone or a read.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A fresh dataset is built on every call, only to obtain its namespace and serialized
        ' schema.
        Dim ds As NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        ' The sequence with its single wildcard becomes the whole content model of the returned
        ' type.
        type.Particle = sequence
        ' Uses the same write-and-reparse path as normal XML serialization, so the schema compared
        ' below is the one actually emitted.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Only when the set already holds schemas for this target namespace is a duplicate check
        ' needed. Otherwise the schema is added straight away.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' Serialized once. Each candidate is then serialized into s2 and compared with
                ' these bytes.
                dsSchema.Write(s1)
                ' Walks every schema in the set registered under the same target namespace.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' Truncates s2 so each candidate is written into an empty stream and its
                    ' length can be compared directly.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different lengths cannot hold the same schema, so the byte
                    ' comparison runs only when the lengths are equal.
                    If (s1.Length = s2.Length) Then
                        ' Both streams are rewound because writing left their positions at the
                        ' end.
                        s1.Position = 0
                        s2.Position = 0

                        ' Advances through both streams while bytes agree, stopping at the end of
                        ' s1 or at the first differing byte.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' s1 having been read to its end is taken as a match. The type is returned
                        ' without adding the schema, which avoids registering the same schema
                        ' twice under one namespace.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally closes both memory streams whether the method returns a match early
                ' or falls through to add the schema.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace was not yet in the set or no candidate matched, so the
        ' dataset schema is registered here.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Handler signature for the four typed row events; the argument carries the typed row and the
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub M_NkyShainFuyoNinzuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainFuyoNinzuRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class M_NkyShainFuyoNinzuDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainFuyoNinzuRow)

        ''' <summary>
        ''' Each columnX field caches the DataColumn with the same name. InitClass fills them when
        ''' the table is built from scratch, InitVars refills them by name when the table came from
        ''' serialization or a merge, and the XColumn properties return them.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        ''' <summary>
        ''' StartYmd is stored as a String, not a Date, and is the last of the four primary key
        ''' columns.
        ''' </summary>
        Private columnStartYmd As Global.System.Data.DataColumn

        ''' <summary>
        ''' EndYmd is also a String. Unlike StartYmd it may be DBNull, which IsEndYmdNull and
        ''' SetEndYmdNull test and set.
        ''' </summary>
        Private columnEndYmd As Global.System.Data.DataColumn

        ''' <summary>
        ''' From here on, most columns come in pairs: an Integer count followed by a Boolean column
        ''' whose name adds Kbn. Every column in these pairs allows DBNull.
        ''' </summary>
        Private columnFuyosu As Global.System.Data.DataColumn

        Private columnFuyosuKbn As Global.System.Data.DataColumn

        Private columnGensenFuyosu As Global.System.Data.DataColumn

        Private columnGensenFuyosuKbn As Global.System.Data.DataColumn

        Private columnFuyoTotal As Global.System.Data.DataColumn

        Private columnFuyoTotalKbn As Global.System.Data.DataColumn

        Private columnFuyoTokuteisu As Global.System.Data.DataColumn

        Private columnFuyoTokuteisuKbn As Global.System.Data.DataColumn

        Private columnFuyoRojinsu As Global.System.Data.DataColumn

        Private columnFuyoRojinsuKbn As Global.System.Data.DataColumn

        Private columnFuyoRoshinsu As Global.System.Data.DataColumn

        Private columnFuyoRoshinsuKbn As Global.System.Data.DataColumn

        Private columnFuyoRoshingaisu As Global.System.Data.DataColumn

        Private columnFuyoRoshingaisuKbn As Global.System.Data.DataColumn

        Private columnFuyoShogaiTotal As Global.System.Data.DataColumn

        Private columnFuyoShogaiTotalKbn As Global.System.Data.DataColumn

        Private columnFuyoShogaiTokuSu As Global.System.Data.DataColumn

        Private columnFuyoShogaiTokuSuKbn As Global.System.Data.DataColumn

        Private columnFuyoShogaiDotokuSu As Global.System.Data.DataColumn

        Private columnFuyoShogaiDotokuSuKbn As Global.System.Data.DataColumn

        Private columnNenshosu As Global.System.Data.DataColumn

        Private columnNenshosuKbn As Global.System.Data.DataColumn

        Private columnKojoTaishogai As Global.System.Data.DataColumn

        Private columnKojoTaishogaiKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' RowVersion holds a byte array and, unlike the counts, has no conversion helper; the row
        ''' property casts it directly.
        ''' </summary>
        Private columnRowVersion As Global.System.Data.DataColumn

        ''' <summary>
        ''' LastUpdateUserID and LastUpdateTime, with RowVersion, close the list of cached columns;
        ''' all three may be DBNull.
        ''' </summary>
        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' The name must stay M_NkyShainFuyoNinzu, because the dataset's InitVars and both
            ' schema rebuild paths find the table by this string.
            Me.TableName = "M_NkyShainFuyoNinzu"
            ' Brackets InitClass so the columns and the key constraint are set up together before
            ' the table is used.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' A setting is copied only when the source table differs from its own dataset.
            ' Otherwise the wrapper inherits the value from whichever dataset it is added to.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their string form, so two cultures with the same name
            ' count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, since they do not inherit
            ' from the dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores the columns from the serialized data, and InitVars then binds the
            ' cached column fields to them by name.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                ' Column accessors return the cached fields. They are Nothing until InitClass or
                ' InitVars has run, and after InitVars any column name absent from the table
                ' yields Nothing. JimushoID is column 0, a String, the first key part, and never
                ' DBNull.
                Return Me.columnJimushoID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                ' NaibuID is column 1, an Integer, the second key part, and never DBNull.
                Return Me.columnNaibuID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                ' KanriID is column 2, an Integer, the third key part, and never DBNull.
                Return Me.columnKanriID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                ' StartYmd is column 3, a String, the last key part, and never DBNull.
                Return Me.columnStartYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                ' EndYmd is column 4, a String that may be DBNull, and is not part of the key.
                Return Me.columnEndYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                ' Fuyosu is column 5, an Integer that may be DBNull, and is paired with FuyosuKbn.
                Return Me.columnFuyosu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyosuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyosuKbn is column 6, a Boolean that may be DBNull.
                Return Me.columnFuyosuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GensenFuyosuColumn() As Global.System.Data.DataColumn
            Get
                ' GensenFuyosu is column 7, an Integer that may be DBNull.
                Return Me.columnGensenFuyosu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property GensenFuyosuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' GensenFuyosuKbn is column 8, a Boolean that may be DBNull.
                Return Me.columnGensenFuyosuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTotalColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoTotal is column 9, an Integer that may be DBNull.
                Return Me.columnFuyoTotal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTotalKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoTotalKbn is column 10, a Boolean that may be DBNull.
                Return Me.columnFuyoTotalKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTokuteisuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoTokuteisu is column 11, an Integer that may be DBNull.
                Return Me.columnFuyoTokuteisu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTokuteisuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoTokuteisuKbn is column 12, a Boolean that may be DBNull.
                Return Me.columnFuyoTokuteisuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRojinsuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRojinsu is column 13, an Integer that may be DBNull.
                Return Me.columnFuyoRojinsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRojinsuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRojinsuKbn is column 14, a Boolean that may be DBNull.
                Return Me.columnFuyoRojinsuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRoshinsuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRoshinsu is column 15, an Integer that may be DBNull.
                Return Me.columnFuyoRoshinsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRoshinsuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRoshinsuKbn is column 16, a Boolean that may be DBNull.
                Return Me.columnFuyoRoshinsuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRoshingaisuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRoshingaisu is column 17, an Integer that may be DBNull.
                Return Me.columnFuyoRoshingaisu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoRoshingaisuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoRoshingaisuKbn is column 18, a Boolean that may be DBNull.
                Return Me.columnFuyoRoshingaisuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiTotalColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiTotal is column 19, an Integer that may be DBNull.
                Return Me.columnFuyoShogaiTotal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiTotalKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiTotalKbn is column 20, a Boolean that may be DBNull.
                Return Me.columnFuyoShogaiTotalKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiTokuSuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiTokuSu is column 21, an Integer that may be DBNull.
                Return Me.columnFuyoShogaiTokuSu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiTokuSuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiTokuSuKbn is column 22, a Boolean that may be DBNull.
                Return Me.columnFuyoShogaiTokuSuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiDotokuSuColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiDotokuSu is column 23, an Integer that may be DBNull.
                Return Me.columnFuyoShogaiDotokuSu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiDotokuSuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' FuyoShogaiDotokuSuKbn is column 24, a Boolean that may be DBNull.
                Return Me.columnFuyoShogaiDotokuSuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NenshosuColumn() As Global.System.Data.DataColumn
            Get
                ' Nenshosu is column 25, an Integer that may be DBNull.
                Return Me.columnNenshosu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NenshosuKbnColumn() As Global.System.Data.DataColumn
            Get
                ' NenshosuKbn is column 26, a Boolean that may be DBNull.
                Return Me.columnNenshosuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KojoTaishogaiColumn() As Global.System.Data.DataColumn
            Get
                ' KojoTaishogai is column 27, an Integer that may be DBNull.
                Return Me.columnKojoTaishogai
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KojoTaishogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                ' KojoTaishogaiKbn is column 28, a Boolean that may be DBNull.
                Return Me.columnKojoTaishogaiKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                ' RowVersion is column 29 and holds a byte array.
                Return Me.columnRowVersion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                ' LastUpdateUserID is column 30 and holds a String.
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                ' LastUpdateTime is column 31 and holds a Date. Column 32,
                ' GenzeifutanSeiryuKbnKanri, has no cached field or accessor here.
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows marked Deleted that have not
                ' yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainFuyoNinzuRow
            Get
                ' The cast succeeds because NewRowFromBuilder makes every row of this table a
                ' M_NkyShainFuyoNinzuRow. An index outside 0 to Count - 1 throws from the Rows
                ' indexer.
                Return CType(Me.Rows(index), M_NkyShainFuyoNinzuRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanging, after the base has notified its own handlers, with the typed
        ''' row and the action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoNinzuRowChanging As M_NkyShainFuyoNinzuRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowChanged once the change has been applied.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoNinzuRowChanged As M_NkyShainFuyoNinzuRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleting, before the row is marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoNinzuRowDeleting As M_NkyShainFuyoNinzuRowChangeEventHandler

        ''' <summary>
        ''' Raised from OnRowDeleted, after the row has been marked deleted.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoNinzuRowDeleted As M_NkyShainFuyoNinzuRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyShainFuyoNinzuRow(ByVal row As M_NkyShainFuyoNinzuRow)
            ' The row should come from NewM_NkyShainFuyoNinzuRow on this table. Adding a row whose
            ' four key values already exist throws a ConstraintException while constraints are
            ' enforced.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyShainFuyoNinzuRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal Fuyosu As Integer, ByVal FuyosuKbn As Boolean, ByVal GensenFuyosu As Integer, ByVal GensenFuyosuKbn As Boolean, ByVal FuyoTotal As Integer, ByVal FuyoTotalKbn As Boolean, ByVal FuyoTokuteisu As Integer, ByVal FuyoTokuteisuKbn As Boolean, _
                    ByVal FuyoRojinsu As Integer, ByVal FuyoRojinsuKbn As Boolean, ByVal FuyoRoshinsu As Integer, ByVal FuyoRoshinsuKbn As Boolean, ByVal FuyoRoshingaisu As Integer, ByVal FuyoRoshingaisuKbn As Boolean, ByVal FuyoShogaiTotal As Integer, ByVal FuyoShogaiTotalKbn As Boolean, ByVal FuyoShogaiTokuSu As Integer, ByVal FuyoShogaiTokuSuKbn As Boolean, ByVal FuyoShogaiDotokuSu As Integer, ByVal FuyoShogaiDotokuSuKbn As Boolean, _
                    ByVal Nenshosu As Integer, ByVal NenshosuKbn As Boolean, ByVal KojoTaishogai As Integer, ByVal KojoTaishogaiKbn As Boolean, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyShainFuyoNinzuRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always holds.
            Dim rowM_NkyShainFuyoNinzuRow As M_NkyShainFuyoNinzuRow = CType(Me.NewRow, M_NkyShainFuyoNinzuRow)
            ' The values are positional and must follow the order in which InitClass adds the
            ' columns. Index 0 is JimushoID, index 3 is StartYmd and index 31 is LastUpdateTime.
            ' Swapping two same-typed parameters would silently store values in the wrong columns.
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, StartYmd, EndYmd, Fuyosu, FuyosuKbn, GensenFuyosu, GensenFuyosuKbn, FuyoTotal, FuyoTotalKbn, FuyoTokuteisu, FuyoTokuteisuKbn, FuyoRojinsu, FuyoRojinsuKbn, FuyoRoshinsu, FuyoRoshinsuKbn, FuyoRoshingaisu, FuyoRoshingaisuKbn, FuyoShogaiTotal, FuyoShogaiTotalKbn, FuyoShogaiTokuSu, FuyoShogaiTokuSuKbn, FuyoShogaiDotokuSu, FuyoShogaiDotokuSuKbn, Nenshosu, NenshosuKbn, KojoTaishogai, KojoTaishogaiKbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            ' The array has 32 entries against 33 columns. The last column,
            ' GenzeifutanSeiryuKbnKanri, is not assigned and keeps its default of DBNull.
            rowM_NkyShainFuyoNinzuRow.ItemArray = columnValuesArray
            ' Adding enforces the primary key. A duplicate of JimushoID, NaibuID, KanriID and
            ' StartYmd throws a ConstraintException, and a Nothing JimushoID or StartYmd fails the
            ' AllowDBNull rule on those columns.
            Me.Rows.Add(rowM_NkyShainFuyoNinzuRow)
            Return rowM_NkyShainFuyoNinzuRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDNaibuIDKanriIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String) As M_NkyShainFuyoNinzuRow
            ' Searches by the primary key set in InitClass, so the values must be given in key
            ' order. For example, ("J1", 5, 2, "S1") matches only a row with exactly those four
            ' values, compared case-sensitively. No match returns Nothing.
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, StartYmd}), M_NkyShainFuyoNinzuRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone copies the schema into a new instance made by CreateInstance.
            ' InitVars then binds the clone's column fields to its own columns.
            Dim cln As M_NkyShainFuyoNinzuDataTable = CType(MyBase.Clone, M_NkyShainFuyoNinzuDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets the base produce the typed table class when it clones or copies this table.
            Return New M_NkyShainFuyoNinzuDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Each column is looked up by name. A name not present in the table leaves its field
            ' Nothing, and the matching accessor then returns Nothing.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnFuyosu = MyBase.Columns("Fuyosu")
            Me.columnFuyosuKbn = MyBase.Columns("FuyosuKbn")
            Me.columnGensenFuyosu = MyBase.Columns("GensenFuyosu")
            Me.columnGensenFuyosuKbn = MyBase.Columns("GensenFuyosuKbn")
            Me.columnFuyoTotal = MyBase.Columns("FuyoTotal")
            Me.columnFuyoTotalKbn = MyBase.Columns("FuyoTotalKbn")
            Me.columnFuyoTokuteisu = MyBase.Columns("FuyoTokuteisu")
            Me.columnFuyoTokuteisuKbn = MyBase.Columns("FuyoTokuteisuKbn")
            Me.columnFuyoRojinsu = MyBase.Columns("FuyoRojinsu")
            Me.columnFuyoRojinsuKbn = MyBase.Columns("FuyoRojinsuKbn")
            Me.columnFuyoRoshinsu = MyBase.Columns("FuyoRoshinsu")
            Me.columnFuyoRoshinsuKbn = MyBase.Columns("FuyoRoshinsuKbn")
            Me.columnFuyoRoshingaisu = MyBase.Columns("FuyoRoshingaisu")
            Me.columnFuyoRoshingaisuKbn = MyBase.Columns("FuyoRoshingaisuKbn")
            Me.columnFuyoShogaiTotal = MyBase.Columns("FuyoShogaiTotal")
            Me.columnFuyoShogaiTotalKbn = MyBase.Columns("FuyoShogaiTotalKbn")
            Me.columnFuyoShogaiTokuSu = MyBase.Columns("FuyoShogaiTokuSu")
            Me.columnFuyoShogaiTokuSuKbn = MyBase.Columns("FuyoShogaiTokuSuKbn")
            Me.columnFuyoShogaiDotokuSu = MyBase.Columns("FuyoShogaiDotokuSu")
            Me.columnFuyoShogaiDotokuSuKbn = MyBase.Columns("FuyoShogaiDotokuSuKbn")
            Me.columnNenshosu = MyBase.Columns("Nenshosu")
            Me.columnNenshosuKbn = MyBase.Columns("NenshosuKbn")
            Me.columnKojoTaishogai = MyBase.Columns("KojoTaishogai")
            Me.columnKojoTaishogaiKbn = MyBase.Columns("KojoTaishogaiKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' The order of these Add calls fixes each column's ordinal, which both ItemArray in
            ' the long Add overload and the column positions in serialized data follow.
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosu)
            Me.columnFuyosuKbn = New Global.System.Data.DataColumn("FuyosuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuKbn)
            Me.columnGensenFuyosu = New Global.System.Data.DataColumn("GensenFuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenFuyosu)
            Me.columnGensenFuyosuKbn = New Global.System.Data.DataColumn("GensenFuyosuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenFuyosuKbn)
            Me.columnFuyoTotal = New Global.System.Data.DataColumn("FuyoTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTotal)
            Me.columnFuyoTotalKbn = New Global.System.Data.DataColumn("FuyoTotalKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTotalKbn)
            Me.columnFuyoTokuteisu = New Global.System.Data.DataColumn("FuyoTokuteisu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteisu)
            Me.columnFuyoTokuteisuKbn = New Global.System.Data.DataColumn("FuyoTokuteisuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteisuKbn)
            Me.columnFuyoRojinsu = New Global.System.Data.DataColumn("FuyoRojinsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRojinsu)
            Me.columnFuyoRojinsuKbn = New Global.System.Data.DataColumn("FuyoRojinsuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRojinsuKbn)
            Me.columnFuyoRoshinsu = New Global.System.Data.DataColumn("FuyoRoshinsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRoshinsu)
            Me.columnFuyoRoshinsuKbn = New Global.System.Data.DataColumn("FuyoRoshinsuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRoshinsuKbn)
            Me.columnFuyoRoshingaisu = New Global.System.Data.DataColumn("FuyoRoshingaisu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRoshingaisu)
            Me.columnFuyoRoshingaisuKbn = New Global.System.Data.DataColumn("FuyoRoshingaisuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRoshingaisuKbn)
            Me.columnFuyoShogaiTotal = New Global.System.Data.DataColumn("FuyoShogaiTotal", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiTotal)
            Me.columnFuyoShogaiTotalKbn = New Global.System.Data.DataColumn("FuyoShogaiTotalKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiTotalKbn)
            Me.columnFuyoShogaiTokuSu = New Global.System.Data.DataColumn("FuyoShogaiTokuSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiTokuSu)
            Me.columnFuyoShogaiTokuSuKbn = New Global.System.Data.DataColumn("FuyoShogaiTokuSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiTokuSuKbn)
            Me.columnFuyoShogaiDotokuSu = New Global.System.Data.DataColumn("FuyoShogaiDotokuSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiDotokuSu)
            Me.columnFuyoShogaiDotokuSuKbn = New Global.System.Data.DataColumn("FuyoShogaiDotokuSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiDotokuSuKbn)
            Me.columnNenshosu = New Global.System.Data.DataColumn("Nenshosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenshosu)
            Me.columnNenshosuKbn = New Global.System.Data.DataColumn("NenshosuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenshosuKbn)
            Me.columnKojoTaishogai = New Global.System.Data.DataColumn("KojoTaishogai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoTaishogai)
            Me.columnKojoTaishogaiKbn = New Global.System.Data.DataColumn("KojoTaishogaiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoTaishogaiKbn)
            ' RowVersion is typed as a byte array, so the row property reads it with a direct cast
            ' rather than a conversion helper.
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            ' After LastUpdateTime one more String column, GenzeifutanSeiryuKbnKanri, is added
            ' without a cached field, so it can be read only through the row indexer by name.
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' The withholding dependants' management flag that the conversion of 2017/12/19 (NkyConvertBusinessLogic.Convert20171219) reads.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("GenzeifutanSeiryuKbnKanri", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            ' Passing True makes Constraint1 the primary key over JimushoID, NaibuID, KanriID and
            ' StartYmd, in that order. Rows.Find in FindByJimushoIDNaibuIDKanriIDStartYmd depends
            ' on this key and its column order.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, True))
            ' The four key columns reject DBNull, so adding a row that leaves any of them empty
            ' fails. The other columns accept DBNull.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            ' Case-sensitive comparison governs string key matching here as in the dataset: "s1"
            ' and "S1" are different StartYmd values.
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyShainFuyoNinzuRow() As M_NkyShainFuyoNinzuRow
            ' Returns a detached row, which is not in the table until it is passed to
            ' AddM_NkyShainFuyoNinzuRow or Rows.Add.
            Return CType(Me.NewRow, M_NkyShainFuyoNinzuRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row creation goes through this override, which is what makes the casts to
            ' M_NkyShainFuyoNinzuRow elsewhere in this file hold.
            Return New M_NkyShainFuyoNinzuRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row class this table produces.
            Return GetType(M_NkyShainFuyoNinzuRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base notification comes first; the typed event follows, wrapping the same row and
            ' action.
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainFuyoNinzuRowChanged(Me, New M_NkyShainFuyoNinzuRowChangeEvent(CType(e.Row, M_NkyShainFuyoNinzuRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order as OnRowChanged: base handlers run before M_NkyShainFuyoNinzuRowChanging
            ' is raised.
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainFuyoNinzuRowChanging(Me, New M_NkyShainFuyoNinzuRowChangeEvent(CType(e.Row, M_NkyShainFuyoNinzuRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base first, then M_NkyShainFuyoNinzuRowDeleted with the deleted row.
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainFuyoNinzuRowDeleted(Me, New M_NkyShainFuyoNinzuRowChangeEvent(CType(e.Row, M_NkyShainFuyoNinzuRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base first, then M_NkyShainFuyoNinzuRowDeleting while the row still holds its
            ' current values.
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainFuyoNinzuRowDeleting(Me, New M_NkyShainFuyoNinzuRowChangeEvent(CType(e.Row, M_NkyShainFuyoNinzuRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyShainFuyoNinzuRow(ByVal row As M_NkyShainFuyoNinzuRow)
            ' Rows.Remove takes the row out of the collection at once instead of marking it
            ' Deleted. A later update pass that looks for deleted rows will not see it.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard admits inline schema elements from the W3C XML Schema namespace.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue make the inline schema optional and
            ' unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates the content only when a matching declaration is known, and
            ' accepts it otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard is for the diffgram content that carries the rows.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1 requires the diffgram part at least once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The namespace attribute is fixed to the dataset's namespace, taken from the fresh
            ' instance built above.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' tableTypeName is fixed to the class name of this table, so readers can identify
            ' which typed table the XML describes.
            attribute2.FixedValue = "M_NkyShainFuyoNinzuDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Same write-and-reparse schema as the dataset's GetTypedDataSetSchema. The duplicate
            ' check below is the same as well.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Only a target namespace already present in the set needs comparing; otherwise the
            ' schema is added directly.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' Written once; every candidate in the set is compared against these bytes.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' Empties s2 before each candidate is written, so lengths compare cleanly.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The byte walk below runs only when both serialized schemas have the same
                        ' length.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Stops at the end of s1 or at the first byte that differs.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 is treated as a match, and the type is
                            ' returned without registering the schema again.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed on every exit, including the early return of a
                    ' match.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no identical schema was found, so the dataset schema is added under its
            ' target namespace.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class M_NkyShainFuyoNinzuRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed reference to the owning table, cached once in the constructor so every property
        ''' can reach the column objects without casting Me.Table each time.
        ''' </summary>
        Private tableM_NkyShainFuyoNinzu As M_NkyShainFuyoNinzuDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The builder ties the row to its table; after this call Me.Table is the
            ' M_NkyShainFuyoNinzuDataTable that created it.
            MyBase.New(rb)
            ' The cast succeeds because these rows are only created by that table's
            ' NewRowFromBuilder.
            Me.tableM_NkyShainFuyoNinzu = CType(Me.Table, M_NkyShainFuyoNinzuDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                ' The N-prefixed properties read and write the raw stored Object. DBNull comes
                ' back as is, and the setter accepts DBNull or any value the column type accepts.
                ' Values go through the column's name, so the cached column must not be Nothing.
                Return Me(Me.tableM_NkyShainFuyoNinzu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' Converts the stored value through NullReplace.NStr. There is no Try here because
                ' JimushoID is a key column that rejects DBNull once the row is in the table.
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyoNinzu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Writing a new JimushoID on a row already in the table is checked against the
                ' primary key when the change is committed.
                Me(Me.tableM_NkyShainFuyoNinzu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNaibuID() As Object
            Get
                ' Raw value of NaibuID as an Object.
                Return Me(Me.tableM_NkyShainFuyoNinzu.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                ' Converts through NullReplace.NInt. Like the other key columns it has no
                ' StrongTypingException wrapper.
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' NaibuID is part of the key, so a change that duplicates another row's key is
                ' rejected.
                Me(Me.tableM_NkyShainFuyoNinzu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                ' Raw value of KanriID as an Object.
                Return Me(Me.tableM_NkyShainFuyoNinzu.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                ' Converts through NullReplace.NInt, without a Try, as KanriID is a non-null key
                ' column.
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' Changing KanriID is also subject to the four-column primary key.
                Me(Me.tableM_NkyShainFuyoNinzu.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                ' Raw value of StartYmd, the last key part.
                Return Me(Me.tableM_NkyShainFuyoNinzu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                ' Returns the stored string through NullReplace.NStr. The value is kept as text,
                ' so any date handling is left to callers.
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyoNinzu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Changing StartYmd is checked against the primary key together with the other
                ' three key values.
                Me(Me.tableM_NkyShainFuyoNinzu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                ' Raw EndYmd; DBNull is a valid stored value here because the column allows null.
                Return Me(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Try
                    ' The Try turns any InvalidCastException raised while converting the stored
                    ' value into a StrongTypingException. This pattern repeats for every non-key
                    ' typed getter below.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    ' The message says the column value is DBNull. Callers that must tell an empty
                    ' EndYmd apart can test IsEndYmdNull before reading.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosu() As Object
            Get
                ' Raw Fuyosu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Fuyosu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt; an InvalidCastException during
                    ' conversion becomes a StrongTypingException.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosuKbn() As Object
            Get
                ' Raw FuyosuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyosuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool, wrapped the same way as the Integer
                    ' getters.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyosuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGensenFuyosu() As Object
            Get
                ' Raw GensenFuyosu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property GensenFuyosu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same cast-error wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'GensenFuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGensenFuyosuKbn() As Object
            Get
                ' Raw GensenFuyosuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property GensenFuyosuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'GensenFuyosuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTotal() As Object
            Get
                ' Raw FuyoTotal value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTotal() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt. The row stores this total as its own
                    ' column and does not compute it from the other counts.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTotalKbn() As Object
            Get
                ' Raw FuyoTotalKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTotalKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoTotalKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTokuteisu() As Object
            Get
                ' Raw FuyoTokuteisu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTokuteisu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoTokuteisu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTokuteisuKbn() As Object
            Get
                ' Raw FuyoTokuteisuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTokuteisuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoTokuteisuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRojinsu() As Object
            Get
                ' Raw FuyoRojinsu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRojinsu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRojinsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRojinsuKbn() As Object
            Get
                ' Raw FuyoRojinsuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRojinsuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRojinsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRoshinsu() As Object
            Get
                ' Raw FuyoRoshinsu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRoshinsu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRoshinsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRoshinsuKbn() As Object
            Get
                ' Raw FuyoRoshinsuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRoshinsuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRoshinsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRoshingaisu() As Object
            Get
                ' Raw FuyoRoshingaisu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRoshingaisu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRoshingaisu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoRoshingaisuKbn() As Object
            Get
                ' Raw FuyoRoshingaisuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoRoshingaisuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoRoshingaisuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiTotal() As Object
            Get
                ' Raw FuyoShogaiTotal value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiTotal() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt. As with FuyoTotal, the value is
                    ' stored, not derived from the other Shogai counts.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiTotalKbn() As Object
            Get
                ' Raw FuyoShogaiTotalKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiTotalKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiTotalKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiTokuSu() As Object
            Get
                ' Raw FuyoShogaiTokuSu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiTokuSu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiTokuSu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiTokuSuKbn() As Object
            Get
                ' Raw FuyoShogaiTokuSuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiTokuSuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiTokuSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiDotokuSu() As Object
            Get
                ' Raw FuyoShogaiDotokuSu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiDotokuSu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiDotokuSu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiDotokuSuKbn() As Object
            Get
                ' Raw FuyoShogaiDotokuSuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiDotokuSuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'FuyoShogaiDotokuSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNenshosu() As Object
            Get
                ' Raw Nenshosu value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Nenshosu() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'Nenshosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNenshosuKbn() As Object
            Get
                ' Raw NenshosuKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenshosuKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'NenshosuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKojoTaishogai() As Object
            Get
                ' Raw KojoTaishogai value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoTaishogai() As Integer
            Get
                Try
                    ' Integer read through NullReplace.NInt with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'KojoTaishogai' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKojoTaishogaiKbn() As Object
            Get
                ' Raw KojoTaishogaiKbn value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KojoTaishogaiKbn() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool with the same wrapping.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'KojoTaishogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                ' Raw RowVersion value, either a byte array or DBNull.
                Return Me(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    ' A direct cast with no null helper. A DBNull value makes CType throw
                    ' InvalidCastException, which the Catch turns into a StrongTypingException, so
                    ' test IsRowVersionNull first when the value may be empty.
                    Return CType(Me(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                ' Stores the array reference given. A Nothing value is stored as DBNull by the
                ' row.
                Me(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                ' Raw LastUpdateUserID value; DBNull allowed.
                Return Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    ' String read through NullReplace.NStr with the same cast-error wrapping as
                    ' the count getters.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                ' Raw LastUpdateTime value, a Date or DBNull.
                Return Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' A direct cast to Date. DBNull cannot be converted, so a row without a
                    ' timestamp throws StrongTypingException here; IsLastUpdateTimeNull guards
                    ' this.
                    Return CType(Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyoNinzu' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            ' The IsXNull and SetXNull pairs exist only for the columns that allow DBNull. The
            ' four key columns have none, since they can never hold DBNull in a stored row.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            ' Writing DBNull is how a nullable column is cleared. Afterwards the N-prefixed
            ' property returns DBNull and the typed getter goes through its conversion or error
            ' path.
            Me(Me.tableM_NkyShainFuyoNinzu.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyosuNull() As Boolean
            ' True when Fuyosu holds DBNull; lets callers tell an empty count from a stored value
            ' before reading the Integer property.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyosuNull()
            ' Clears Fuyosu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyosuKbnNull() As Boolean
            ' True when FuyosuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyosuKbnNull()
            ' Clears FuyosuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyosuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGensenFuyosuNull() As Boolean
            ' True when GensenFuyosu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGensenFuyosuNull()
            ' Clears GensenFuyosu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGensenFuyosuKbnNull() As Boolean
            ' True when GensenFuyosuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGensenFuyosuKbnNull()
            ' Clears GensenFuyosuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.GensenFuyosuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTotalNull() As Boolean
            ' True when FuyoTotal holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTotalNull()
            ' Clears FuyoTotal to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTotalKbnNull() As Boolean
            ' True when FuyoTotalKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTotalKbnNull()
            ' Clears FuyoTotalKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoTotalKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTokuteisuNull() As Boolean
            ' True when FuyoTokuteisu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTokuteisuNull()
            ' Clears FuyoTokuteisu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTokuteisuKbnNull() As Boolean
            ' True when FuyoTokuteisuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTokuteisuKbnNull()
            ' Clears FuyoTokuteisuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoTokuteisuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRojinsuNull() As Boolean
            ' True when FuyoRojinsu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRojinsuNull()
            ' Clears FuyoRojinsu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRojinsuKbnNull() As Boolean
            ' True when FuyoRojinsuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRojinsuKbnNull()
            ' Clears FuyoRojinsuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRojinsuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRoshinsuNull() As Boolean
            ' True when FuyoRoshinsu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRoshinsuNull()
            ' Clears FuyoRoshinsu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRoshinsuKbnNull() As Boolean
            ' True when FuyoRoshinsuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRoshinsuKbnNull()
            ' Clears FuyoRoshinsuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshinsuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRoshingaisuNull() As Boolean
            ' True when FuyoRoshingaisu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRoshingaisuNull()
            ' Clears FuyoRoshingaisu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoRoshingaisuKbnNull() As Boolean
            ' True when FuyoRoshingaisuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoRoshingaisuKbnNull()
            ' Clears FuyoRoshingaisuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoRoshingaisuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiTotalNull() As Boolean
            ' True when FuyoShogaiTotal holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiTotalNull()
            ' Clears FuyoShogaiTotal to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiTotalKbnNull() As Boolean
            ' True when FuyoShogaiTotalKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiTotalKbnNull()
            ' Clears FuyoShogaiTotalKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTotalKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiTokuSuNull() As Boolean
            ' True when FuyoShogaiTokuSu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiTokuSuNull()
            ' Clears FuyoShogaiTokuSu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiTokuSuKbnNull() As Boolean
            ' True when FuyoShogaiTokuSuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiTokuSuKbnNull()
            ' Clears FuyoShogaiTokuSuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiTokuSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiDotokuSuNull() As Boolean
            ' True when FuyoShogaiDotokuSu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiDotokuSuNull()
            ' Clears FuyoShogaiDotokuSu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiDotokuSuKbnNull() As Boolean
            ' True when FuyoShogaiDotokuSuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiDotokuSuKbnNull()
            ' Clears FuyoShogaiDotokuSuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.FuyoShogaiDotokuSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNenshosuNull() As Boolean
            ' True when Nenshosu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNenshosuNull()
            ' Clears Nenshosu to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.NenshosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsNenshosuKbnNull() As Boolean
            ' True when NenshosuKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetNenshosuKbnNull()
            ' Clears NenshosuKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.NenshosuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKojoTaishogaiNull() As Boolean
            ' True when KojoTaishogai holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKojoTaishogaiNull()
            ' Clears KojoTaishogai to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKojoTaishogaiKbnNull() As Boolean
            ' True when KojoTaishogaiKbn holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKojoTaishogaiKbnNull()
            ' Clears KojoTaishogaiKbn to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.KojoTaishogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            ' True when RowVersion holds DBNull. This is the check to make before reading the
            ' RowVersion property, whose direct cast cannot handle DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            ' Clears RowVersion to DBNull; afterwards the typed RowVersion getter throws
            ' StrongTypingException.
            Me(Me.tableM_NkyShainFuyoNinzu.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            ' True when LastUpdateUserID holds DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            ' Clears LastUpdateUserID to DBNull.
            Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            ' True when LastUpdateTime holds DBNull. Check it before reading LastUpdateTime, whose
            ' cast to Date fails on DBNull.
            Return Me.IsNull(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            ' Clears LastUpdateTime to DBNull; afterwards the typed LastUpdateTime getter throws
            ' StrongTypingException.
            Me(Me.tableM_NkyShainFuyoNinzu.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyShainFuyoNinzuRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row the event concerns, already cast to the typed row by the table's On... override
        ''' that raised it.
        ''' </summary>
        Private eventRow As M_NkyShainFuyoNinzuRow

        ''' <summary>
        ''' The DataRowAction passed through unchanged from the base event, such as Add, Change or
        ''' Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As M_NkyShainFuyoNinzuRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' Holds the references as given; the row is the live row in the table, so handlers
            ' that change it change the table.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyShainFuyoNinzuRow
            Get
                ' Returns the live typed row. During a Deleting event it still holds its current
                ' values.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' Returns the action copied from the base event arguments.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

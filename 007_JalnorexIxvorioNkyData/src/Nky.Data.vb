' Holds one typed table in memory, with serialization support, whose rows carry three required
' integer columns, four decimal columns, a string column and a boolean column. The constructors
' build the table through InitClass, and InitVars re-reads the table and its columns by name after
' anything that can replace them, such as cloning, binary or XML deserialization, ReadXml or
' removal of a table. Row properties reach their data through the row's cached table and that
' table's column fields, so these references must be bound before any row property is used. The
' table's row-change overrides forward the base events as typed events. The two static schema
' methods give XML serialization a schema type, adding the dataset schema to the caller's set
' unless a schema of equal length and matching bytes is already there.
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace


'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyShoyoDensankiTokureiCalcData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class CNkyShoyoDensankiTokureiCalcData
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' Used by InitClass as the DataSetName, and equal to the XmlRoot name on the class, so the
    ''' root element written and the dataset name written into the schema agree.
    ''' </summary>
    Public Const TypeDataSetId As String = "CNkyShoyoDensankiTokureiCalcData"

    ''' <summary>
    ''' Typed reference to the single table. It is assigned by InitClass and reassigned by InitVars
    ''' through a lookup by table name, so it becomes Nothing whenever no table of that name is in
    ''' Tables, for example after the table has been removed.
    ''' </summary>
    Private tableC_NkyShoyoDensankiTokureiCalc As C_NkyShoyoDensankiTokureiCalcDataTable

    ''' <summary>
    ''' Backing field for the overridden SchemaSerializationMode. It starts as IncludeSchema, and
    ''' that value sends the deserialization constructor and ReadXmlSerializable down the branch
    ''' that rebuilds the table from the schema carried with the data.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, so the table, its columns and the dataset
        ' settings are applied as one initialization step before the instance is used.
        Me.BeginInit()
        Me.InitClass()
        ' The shared handler is attached only after InitClass has added the table, so that Add
        ' does not reach SchemaChanged. Later additions or removals in Tables or Relations are
        ' routed to it.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False tells the base constructor not to build the schema from the serialization
        ' info itself; this constructor chooses between the binary path and the two XML-schema
        ' paths below.
        MyBase.New(info, context, False)
        ' In the binary case the base has already restored tables and rows, and each typed table
        ' has bound its own column fields in its deserialization constructor. InitVars(False)
        ' therefore binds only the dataset's cached table reference and skips the table-level
        ' rebind.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The XML paths store the schema as a string under the key XmlSchema; it is read before
        ' the mode is checked because both branches need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, the stored schema is loaded into a throwaway DataSet first, so the
        ' typed table can be created from it and dataset-level settings copied before any data
        ' arrives.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("C_NkyShoyoDensankiTokureiCalc")) Is Nothing) Then
                ' The Friend table constructor copies only table-level settings and creates no
                ' columns. The columns arrive in the Merge below, which adds every column this
                ' typed table lacks.
                MyBase.Tables.Add(New C_NkyShoyoDensankiTokureiCalcDataTable(ds.Tables("C_NkyShoyoDensankiTokureiCalc")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add brings the schema's columns and constraints into
            ' this instance. InitVars then binds the cached table and its column fields to the
            ' merged result.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With any other mode, the schema is read straight into this instance, on top of
            ' whatever the base constructor left in place.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after a schema is in place, because values are matched to
        ' existing columns by name.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' Handlers are attached last on this path too, so the table additions made while
        ' rebuilding the schema never reach SchemaChanged.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_NkyShoyoDensankiTokureiCalc() As C_NkyShoyoDensankiTokureiCalcDataTable
        Get
            ' Returns the cached field, not a fresh lookup. It stays current only because InitVars
            ' runs after clones, deserialization, XML reads and table removals.
            Return Me.tableC_NkyShoyoDensankiTokureiCalc
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            ' The mode is kept in this class's own field, so Clone copies it explicitly instead of
            ' relying on the base copy.
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            ' Shadowed only to hide the collection from designer serialization; it returns the
            ' base collection unchanged.
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Shadowed for the same reason as Tables; relations are read from and written to the
            ' base collection directly.
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' Rebuilds the structure through the same InitClass that the public constructor uses,
        ' bracketed by BeginInit and EndInit, whenever the base asks the derived dataset to
        ' initialize itself.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies structure without rows. The result is cast back to this typed
        ' class, and InitVars rebinds its cached table and column fields to the clone's own
        ' objects.
        Dim cln As CNkyShoyoDensankiTokureiCalcData = CType(MyBase.Clone, CNkyShoyoDensankiTokureiCalcData)
        cln.InitVars()
        ' Without this line a clone would keep the field default instead of the source's mode, and
        ' its XML round trip could take a different branch.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False keeps serializers from persisting the Tables collection; the typed class
        ' recreates its table in InitClass instead.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Relations are not persisted for the same reason as Tables; none are defined by
        ' InitClass.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Read path used by XML serialization. The mode is detected from the incoming reader, so
        ' the same instance can read data written with either mode.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset empties the instance, including the table InitClass created. Otherwise adding
            ' a second table with the same name below would be rejected as a duplicate.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml into a plain DataSet reads the schema and data from the reader, so the
            ' incoming structure can be inspected before it is copied in.
            ds.ReadXml(reader)
            If (Not (ds.Tables("C_NkyShoyoDensankiTokureiCalc")) Is Nothing) Then
                ' The table is added only when the incoming XML contains a table of that exact
                ' name; otherwise no typed table is created here, and the cached reference ends up
                ' Nothing after InitVars.
                MyBase.Tables.Add(New C_NkyShoyoDensankiTokureiCalcDataTable(ds.Tables("C_NkyShoyoDensankiTokureiCalc")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge copies the rows and any missing columns into the typed table. InitVars must
            ' follow, or the column fields of the newly created table stay unset.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Without an embedded schema, data is read straight into the existing typed table,
            ' whose columns were created by InitClass; InitVars then rebinds the references.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Produces the dataset schema as an XmlSchema object by writing it out as text and parsing
        ' it back.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ' An XmlTextWriter given Nothing as its encoding writes UTF-8, which the reader below then
        ' parses from the same stream.
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing; otherwise the reader would start at the end
        ' and find no schema.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        ' The parameterless form always rebinds the table's column fields as well as the dataset's
        ' table reference.
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Lookup by table name. Nothing results when no such table exists; a table of that name
        ' that is not the typed class makes the CType throw InvalidCastException.
        Me.tableC_NkyShoyoDensankiTokureiCalc = CType(MyBase.Tables("C_NkyShoyoDensankiTokureiCalc"), C_NkyShoyoDensankiTokureiCalcDataTable)
        ' initTable is False only when the table has already bound its own columns, as in the
        ' binary deserialization path.
        If (initTable = True) Then
            ' Guarded because the lookup above can yield Nothing, for example after the table has
            ' been removed.
            If (Not (Me.tableC_NkyShoyoDensankiTokureiCalc) Is Nothing) Then
                Me.tableC_NkyShoyoDensankiTokureiCalc.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        ' DataSetName comes from the shared constant, so instances created from scratch and
        ' schemas written from them use the same name.
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' Constraints are enforced from the start, so rule violations surface when rows are
        ' changed instead of being deferred.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' The table is created before it is added. The field and the Tables entry refer to the
        ' same object, which keeps the property and a lookup by name in agreement.
        Me.tableC_NkyShoyoDensankiTokureiCalc = New C_NkyShoyoDensankiTokureiCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyShoyoDensankiTokureiCalc)
        ' Case-sensitive string comparison applies to the dataset; the table also sets it for
        ' itself in its own InitClass.
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeC_NkyShoyoDensankiTokureiCalc() As Boolean
        ' Keeps the designer from persisting the typed table property, in line with
        ' ShouldSerializeTables returning False.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind. After the table is removed, InitVars sets the cached
        ' reference to Nothing instead of leaving it on a detached table. An addition alone does
        ' not update the field.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' Schema provider named in the class attribute. A fresh instance supplies the namespace
        ' and the full dataset schema; the returned type allows any element from that namespace.
        Dim ds As CNkyShoyoDensankiTokureiCalcData = New CNkyShoyoDensankiTokureiCalcData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        ' The namespace is read from a newly constructed instance; InitClass never sets it, so the
        ' value comes from the DataSet's own default.
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' The schema is built from the fresh instance, so it describes the structure InitClass
        ' creates, not any changes made to another instance at run time.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Comparison is needed only when the set already holds schemas for the same target
        ' namespace; otherwise the schema is added directly below.
        If (xs.Contains(dsSchema.TargetNamespace) = True) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The dataset schema is written once into s1, and each existing candidate is
                ' written into s2 in turn for comparison.
                dsSchema.Write(s1)
                ' Only schemas under the same target namespace are candidates; schemas in other
                ' namespaces are never compared.
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' Truncating s2 before each write keeps bytes from a longer earlier candidate
                    ' from trailing behind a shorter one.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared first, so candidates of a different length are skipped
                    ' without reading any bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Reads one byte from each stream per step, stopping when s1 reaches its
                        ' end or a pair differs. For two 3-byte streams with equal bytes the loop
                        ' runs three times and leaves s1.Position at 3.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reaching the end of s1 is treated as a match, and the method returns
                        ' without adding the schema again.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both streams on the early return as well as after the
                ' loop finishes.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when no schema with the same target namespace exists or no candidate compared
        ' equal, so the dataset schema is registered in the caller's set.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature shared by the four typed row events; the handler gets the typed row and the action
    ''' through C_NkyShoyoDensankiTokureiCalcRowChangeEvent.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub C_NkyShoyoDensankiTokureiCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyShoyoDensankiTokureiCalcRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class C_NkyShoyoDensankiTokureiCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShoyoDensankiTokureiCalcRow)

        ''' <summary>
        ''' Cached column references. InitClass assigns them when the columns are created; InitVars
        ''' re-reads them by name after clone or deserialization. Every row property reaches its
        ''' column through these fields.
        ''' </summary>
        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKazeiTaisho As Global.System.Data.DataColumn

        Private columnZeigaku As Global.System.Data.DataColumn

        Private columnShotokuZeiRitsu As Global.System.Data.DataColumn

        Private columnKojo As Global.System.Data.DataColumn

        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn

        Private columnFuyosuChoseiKbn As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' The table name is set before InitClass and must equal the name the dataset looks up
            ' in InitVars and ReadXmlSerializable; otherwise the dataset's cached reference stays
            ' Nothing.
            Me.TableName = "C_NkyShoyoDensankiTokureiCalc"
            Me.BeginInit()
            ' InitClass creates all nine columns between BeginInit and EndInit; only this public
            ' constructor runs it.
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Creates an empty typed table that copies settings from a loaded table; callers merge
            ' the columns and rows in afterwards.
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive is set only when the source table differs from its own dataset.
            ' Otherwise it is left unset, so the new table keeps following whatever dataset it
            ' joins. The source table must belong to a dataset, or the comparison dereferences
            ' Nothing.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, for example two cultures with the same
            ' name count as equal, and only a differing locale is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Namespace follows the same rule: it is copied only when the source table overrides
            ' its dataset's value.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' MinimumCapacity is copied so the new table reserves the same initial row space as
            ' the source.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base restores columns and rows from the serialization info; InitVars then binds
            ' the column fields by name, because InitClass does not run on this path.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiTaisho
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ZeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigaku
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShotokuZeiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuZeiRitsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuKeisanShikiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKeisanShiki
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyosuChoseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosuChoseiKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, which includes rows marked Deleted until their
                ' changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyShoyoDensankiTokureiCalcRow
            Get
                ' Indexes into Rows and casts to the typed row; an index outside 0 to Count - 1
                ' fails in the Rows collection.
                Return CType(Me.Rows(index), C_NkyShoyoDensankiTokureiCalcRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanging after the base handling, and only when at least one handler is
        ''' attached.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoDensankiTokureiCalcRowChanging As C_NkyShoyoDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoDensankiTokureiCalcRowChanged As C_NkyShoyoDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoDensankiTokureiCalcRowDeleting As C_NkyShoyoDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoDensankiTokureiCalcRowDeleted As C_NkyShoyoDensankiTokureiCalcRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddC_NkyShoyoDensankiTokureiCalcRow(ByVal row As C_NkyShoyoDensankiTokureiCalcRow)
            ' Adds a row made by this table's NewRow; a row that already belongs to a table is
            ' rejected by the Rows collection.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddC_NkyShoyoDensankiTokureiCalcRow(ByVal Tsuki As Integer, _
                    ByVal Kai As Integer, _
                    ByVal KanriID As Integer, _
                    ByVal KazeiTaisho As Decimal, _
                    ByVal Zeigaku As Decimal, _
                    ByVal ShotokuZeiRitsu As Decimal, _
                    ByVal Kojo As Decimal, _
                    ByVal KoumokuKeisanShiki As String, _
                    ByVal FuyosuChoseiKbn As Boolean) As C_NkyShoyoDensankiTokureiCalcRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always holds for
            ' rows created here.
            Dim rowC_NkyShoyoDensankiTokureiCalcRow As C_NkyShoyoDensankiTokureiCalcRow = CType(Me.NewRow, C_NkyShoyoDensankiTokureiCalcRow)
            ' The array order must match the column order in InitClass: Tsuki, Kai, KanriID,
            ' KazeiTaisho, Zeigaku, ShotokuZeiRitsu, Kojo, KoumokuKeisanShiki, FuyosuChoseiKbn.
            ' For example, a call starting with 4, 1, 10 sets Tsuki to 4, Kai to 1 and KanriID to
            ' 10.
            Dim columnValuesArray() As Object = New Object() {Tsuki, Kai, KanriID, KazeiTaisho, Zeigaku, ShotokuZeiRitsu, Kojo, KoumokuKeisanShiki, FuyosuChoseiKbn}
            rowC_NkyShoyoDensankiTokureiCalcRow.ItemArray = columnValuesArray
            ' Adding runs the column checks and raises the Changing and Changed events with the
            ' Add action before the row is returned.
            Me.Rows.Add(rowC_NkyShoyoDensankiTokureiCalcRow)
            Return rowC_NkyShoyoDensankiTokureiCalcRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the structure without rows. InitVars rebinds this clone's
            ' column fields to its own columns instead of the source's.
            Dim cln As C_NkyShoyoDensankiTokureiCalcDataTable = CType(MyBase.Clone, C_NkyShoyoDensankiTokureiCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base obtains new tables from this override, so clones are of this typed class
            ' and the cast in Clone succeeds.
            Return New C_NkyShoyoDensankiTokureiCalcDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Each lookup is by column name. A missing column leaves its field Nothing, and the
            ' row property that reads that column's name then fails.
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnZeigaku = MyBase.Columns("Zeigaku")
            Me.columnShotokuZeiRitsu = MyBase.Columns("ShotokuZeiRitsu")
            Me.columnKojo = MyBase.Columns("Kojo")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
            Me.columnFuyosuChoseiKbn = MyBase.Columns("FuyosuChoseiKbn")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' Each column has no expression and is mapped as an XML element, so every value is
            ' written as a child element of the row.
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKazeiTaisho = New Global.System.Data.DataColumn("KazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiTaisho)
            Me.columnZeigaku = New Global.System.Data.DataColumn("Zeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigaku)
            Me.columnShotokuZeiRitsu = New Global.System.Data.DataColumn("ShotokuZeiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuZeiRitsu)
            Me.columnKojo = New Global.System.Data.DataColumn("Kojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojo)
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnFuyosuChoseiKbn = New Global.System.Data.DataColumn("FuyosuChoseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiKbn)
            ' Only these three integer columns reject DBNull. The other six allow it, which is why
            ' only those six have IsNull and SetNull helpers on the row.
            Me.columnTsuki.AllowDBNull = False
            Me.columnKai.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            ' New rows start with False in FuyosuChoseiKbn instead of DBNull, so its typed getter
            ' has a value until it is set otherwise.
            Me.columnFuyosuChoseiKbn.DefaultValue = False
            ' Set on the table explicitly, so string comparisons stay case-sensitive even when the
            ' table is used outside this dataset.
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewC_NkyShoyoDensankiTokureiCalcRow() As C_NkyShoyoDensankiTokureiCalcRow
            ' The new row is detached until it is passed to AddC_NkyShoyoDensankiTokureiCalcRow or
            ' Rows.Add.
            Return CType(Me.NewRow, C_NkyShoyoDensankiTokureiCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Hook the base uses to build every row, including rows created while reading, merging
            ' or deserializing, so each row is of the typed class.
            Return New C_NkyShoyoDensankiTokureiCalcRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type to use when it creates typed arrays of rows.
            Return GetType(C_NkyShoyoDensankiTokureiCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base handling runs first. The typed event is raised only when its hidden backing
            ' delegate has subscribers, so no event object is built otherwise.
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyShoyoDensankiTokureiCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoDensankiTokureiCalcRowChanged(Me, New C_NkyShoyoDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyShoyoDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order as OnRowChanged: the base Changing handling runs first, then the typed
            ' Changing event if anyone listens.
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyShoyoDensankiTokureiCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoDensankiTokureiCalcRowChanging(Me, New C_NkyShoyoDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyShoyoDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed Deleted event carries the row and action from the base event arguments.
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyShoyoDensankiTokureiCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoDensankiTokureiCalcRowDeleted(Me, New C_NkyShoyoDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyShoyoDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed Deleting event is raised after the base handling, while the row is being
            ' deleted.
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyShoyoDensankiTokureiCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoDensankiTokureiCalcRowDeleting(Me, New C_NkyShoyoDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyShoyoDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveC_NkyShoyoDensankiTokureiCalcRow(ByVal row As C_NkyShoyoDensankiTokureiCalcRow)
            ' Rows.Remove takes the row out of the table outright instead of marking it Deleted,
            ' so no deletion is left pending for later change tracking.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Schema provider named in the table's attribute. It describes a table as any number
            ' of schema elements followed by one required diffgram element, with fixed attributes
            ' naming the dataset namespace and this table type.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyShoyoDensankiTokureiCalcData = New CNkyShoyoDensankiTokureiCalcData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The first wildcard accepts elements from the W3C XML Schema namespace, which is
            ' where an inline table schema is written.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is how XmlSchemaParticle represents maxOccurs="unbounded", so any
            ' number of schema elements may appear.
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates elements whose schema is known and skips those it cannot
            ' resolve.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' The second wildcard is for the diffgram namespace that carries row data and change
            ' state; its maximum stays at the default of one.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed namespace comes from a fresh dataset instance, matching the namespace used
            ' by GetTypedDataSetSchema.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "C_NkyShoyoDensankiTokureiCalcDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' From here on the method runs the same steps as GetTypedDataSetSchema: it compares
            ' the dataset schema with existing ones in the same namespace and adds it only when
            ' none compares equal.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If (xs.Contains(dsSchema.TargetNamespace) = True) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' As in the dataset method, candidates of another length are skipped, and
                        ' reaching the end of s1 in the byte loop below counts as a match.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' The table's own type is returned in either case; only the registration of the
            ' dataset schema depends on the comparison.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class C_NkyShoyoDensankiTokureiCalcRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached as the typed class once in the constructor; every property
        ''' reads its column names through it.
        ''' </summary>
        Private tableC_NkyShoyoDensankiTokureiCalc As C_NkyShoyoDensankiTokureiCalcDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are created through the table's NewRowFromBuilder, which
            ' always builds this row class.
            Me.tableC_NkyShoyoDensankiTokureiCalc = CType(Me.Table, C_NkyShoyoDensankiTokureiCalcDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsuki() As Object
            Get
                ' The N-prefixed properties return and store the raw column value, so they can
                ' read or write DBNull without any conversion.
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                ' The typed getter passes the raw value through NInt, with no exception wrapping,
                ' unlike the decimal getters. Tsuki rejects DBNull on write, so a stored value is
                ' always present.
                Return NInt(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' The setter stores the Integer directly; its column rejects DBNull, so clearing
                ' it goes only through the N-prefixed property.
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                ' Same pattern as Tsuki: the raw Kai value is passed through NInt.
                Return NInt(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                ' KanriID is read through NInt like the other two required integer columns.
                Return NInt(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        Public Property KazeiTaisho() As Decimal
            Get
                Try
                    ' The raw value goes through NDec. An InvalidCastException raised during that
                    ' call is rethrown below as a StrongTypingException.
                    Return NDec(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    ' The rethrow keeps the original exception as the inner exception, and the
                    ' message names the table and the column.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZeigaku() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Zeigaku() As Decimal
            Get
                Try
                    ' Same conversion and wrapping as KazeiTaisho, applied to Zeigaku.
                    Return NDec(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'Zeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShotokuZeiRitsu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShotokuZeiRitsu() As Decimal
            Get
                Try
                    ' ShotokuZeiRitsu is stored as Decimal and read through NDec with the same
                    ' InvalidCastException wrapping.
                    Return NDec(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'ShotokuZeiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKojo() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kojo() As Decimal
            Get
                Try
                    ' Kojo follows the same decimal read path as the other three decimal columns.
                    Return NDec(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'Kojo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKeisanShiki() As String
            Get
                Try
                    ' The string column is read through NStr; a cast failure is rethrown as a
                    ' StrongTypingException naming the column.
                    Return NStr(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'KoumokuKeisanShiki' の値は " & _
                            "DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Assigning Nothing here is a different operation from SetKoumokuKeisanShikiNull,
                ' which stores DBNull explicitly.
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosuChoseiKbn() As Object
            Get
                Return Me(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyosuChoseiKbn() As Boolean
            Get
                Try
                    ' The flag is read through NBool. A new row holds False here unless it is
                    ' changed, because of the column default set in InitClass.
                    Return NBool(Me(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoDensankiTokureiCalc' にある列 'FuyosuChoseiKbn' の値は DBN" & _
                            "ull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKazeiTaishoNull() As Boolean
            ' Checks the stored value for DBNull by column name, without any conversion, so the
            ' typed getter is not invoked.
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKazeiTaishoNull()
            ' Writes DBNull, which this column accepts. Rereading through NKazeiTaisho then yields
            ' DBNull.Value, while the typed getter's result depends on NDec.
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsZeigakuNull() As Boolean
            ' Same null check as IsKazeiTaishoNull, applied to Zeigaku.
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetZeigakuNull()
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShotokuZeiRitsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShotokuZeiRitsuNull()
            ' Clears ShotokuZeiRitsu to DBNull; this is allowed because InitClass does not mark
            ' the column non-nullable.
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.ShotokuZeiRitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKojoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKojoNull()
            ' Clears Kojo to DBNull through the same column-name indexer used by its properties.
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKoumokuKeisanShikiNull()
            ' Clearing the string column writes DBNull, so IsKoumokuKeisanShikiNull reports True
            ' afterwards.
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyosuChoseiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyosuChoseiKbnNull()
            ' Overrides the False default with DBNull; IsFuyosuChoseiKbnNull then returns True.
            Me(Me.tableC_NkyShoyoDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class C_NkyShoyoDensankiTokureiCalcRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row and action are captured when the event object is created and exposed read-only,
        ''' so handlers see the action that triggered the event.
        ''' </summary>
        Private eventRow As C_NkyShoyoDensankiTokureiCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As C_NkyShoyoDensankiTokureiCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            ' No check is made on the arguments; the table's event overrides always pass the cast
            ' row and the base event's action.
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As C_NkyShoyoDensankiTokureiCalcRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

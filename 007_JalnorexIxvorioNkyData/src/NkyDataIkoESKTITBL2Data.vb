' Keeps an in-memory data set that holds one table, ESKTITBL2, with two ID columns followed by
' four-column groups (MIDASHI, KOHEN, HUGO, KAKU): 17 under TEATE and 7 under KOJO. The
' parameterless constructor builds the default schema through InitClass. The serialization
' constructor, ReadXmlSerializable and Clone instead rebuild from a schema or XML source, then
' call InitVars so the cached typed table field points at the table now in Tables. SchemaChanged
' calls InitVars again whenever a table or relation is removed, so the ESKTITBL2 property never
' keeps a table that has left the set.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Serializable(), _
 System.ComponentModel.ToolboxItem(True), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough> _
Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits DataSet

    ''' <summary>
    ''' Becomes the DataSetName only in the default schema path, through InitClass; the
    ''' deserialization paths take the name from the incoming schema instead, so it can differ after
    ''' a round trip.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyDataIkoESKTITBL2Data"

    ''' <summary>
    ''' Cached reference behind the ESKTITBL2 property; it is only valid after InitVars or InitClass
    ''' has run against the current Tables collection, and it is Nothing when no table of that name
    ''' is present.
    ''' </summary>
    Private tableESKTITBL2 As ESKTITBL2DataTable

    '''<summary>
    '''初期化
    '''</summary>
    Public Sub New()
        MyBase.New()
        ' Builds the schema before the handler below is attached, so adding the table here does
        ' not trigger SchemaChanged.
        InitClass()
        ' One handler serves both collections; it reacts to removals only, so adding a table or
        ' relation never rebinds the cached field.
        Dim schemaChangedHandler As _
            New System.ComponentModel.CollectionChangeEventHandler( _
                AddressOf SchemaChanged)
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    '''<summary>
    '''直列化、逆直列化
    '''</summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Starts from an empty DataSet, not from InitClass, because the schema stored in the
        ' serialization data takes precedence over the built-in one.
        MyBase.New()
        ' A missing schema string yields Nothing and falls through to the built-in schema from
        ' InitClass; in both branches the row data is read afterwards by GetSerializationData.
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), System.String)
        If Not (schema Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ' The stored schema is read into a throwaway plain DataSet first, so its tables can be
            ' inspected before anything is added to this instance.
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(schema)))
            ' Only a table named ESKTITBL2 is wrapped in the typed class; the wrapper copies
            ' table-level settings only, and its columns arrive through the Merge below.
            If ds.Tables("ESKTITBL2") IsNot Nothing Then Me.Tables.Add(New ESKTITBL2DataTable(ds.Tables("ESKTITBL2")))
            ' Set-level settings are taken from the stored schema, so the locale and case rules of
            ' the serialized instance survive even where they differ from InitClass's defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add copies every column, constraint and table from
            ' the schema-only set that this instance lacks; preserveChanges False lets incoming
            ' values win over existing ones.
            Me.Merge(ds, False, MissingSchemaAction.Add)
            ' Binds the cached field to the table just merged in; without this the ESKTITBL2
            ' property would keep returning Nothing.
            Me.InitVars()
        Else
            ' No stored schema, so the default ESKTITBL2 table and set-level settings are created
            ' as in the public constructor.
            Me.InitClass()
        End If

        ' Reads the serialized rows into the tables built above; the schema must exist first or
        ' the rows would have no columns to land in.
        Me.GetSerializationData(info, context)
        ' Attached only after the rebuild, so the table additions above never run SchemaChanged
        ' and only later changes to the collections do.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    '''<summary>
    '''ESKTITBL2テーブル
    '''</summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), _
     System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ESKTITBL2() As ESKTITBL2DataTable
        Get
            ' Returns the cached field, not a lookup in Tables, so its value depends on InitVars
            ' having run since the last schema change.
            Return Me.tableESKTITBL2
        End Get
    End Property

    '''<summary>
    '''Clone
    '''</summary>
    Public Overrides Function Clone() As DataSet
        ' The base Clone copies structure but not rows; the result is cast back to this type so
        ' the typed field can be fixed up.
        Dim cln As NkyDataIkoESKTITBL2Data = CType(MyBase.Clone, NkyDataIkoESKTITBL2Data)
        ' Without this the clone's ESKTITBL2 property would not refer to the table held in the
        ' clone's own Tables collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the Tables collection out of designer serialization; the table is
    ''' reached through the typed property instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same rule for relations; this set defines none of its own in InitClass.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Runs when the set is read through XML serialization, and rebuilds the typed table from the
    ''' reader's schema and data rather than merging into what is already here.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset clears all tables and relations; the removal fires SchemaChanged, which sets the
        ' cached field to Nothing until InitVars runs at the end.
        Me.Reset()
        Dim ds As New DataSet
        ' Reads schema and rows together into a plain DataSet, so unlike the serialization
        ' constructor, the Merge below also brings rows across.
        ds.ReadXml(reader)
        ' If the XML has no ESKTITBL2 table, any other tables are still merged in as plain tables
        ' and the typed property ends up Nothing.
        If ds.Tables("ESKTITBL2") IsNot Nothing Then Me.Tables.Add(New ESKTITBL2DataTable(ds.Tables("ESKTITBL2")))
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, MissingSchemaAction.Add)
        ' Rebinds the cached field, and through the table's own InitVars its column fields, to the
        ' merged table.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Produces the XML schema for serializers by writing this set's schema out and parsing it back
    ''' as an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As New IO.MemoryStream
        ' The Nothing encoding lets XmlTextWriter use its default UTF-8 output.
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds to the start; otherwise the reader would begin at the end of the written schema
        ' and find nothing to read.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Re-establishes the cached table field after any structural change; every rebuild path and
    ''' SchemaChanged route through here.
    ''' </summary>
    Friend Overloads Sub InitVars()
        ' Tables returns Nothing for an absent name; a table named ESKTITBL2 that is a plain
        ' DataTable rather than the typed class makes this cast throw InvalidCastException.
        Me.tableESKTITBL2 = CType(Me.Tables("ESKTITBL2"), ESKTITBL2DataTable)
        ' Only an existing typed table is asked to refresh its column references, so an empty set
        ' leaves the field Nothing without error.
        If (Not (Me.tableESKTITBL2) Is Nothing) Then
            Me.tableESKTITBL2.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Builds the default schema; called only when no stored schema is available.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' A fixed culture, not the machine's current one, so sorting, filtering and expression
        ' results do not change with the host's regional settings.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        ' With CaseSensitive False, string comparisons in filters, sorts and unique constraints
        ' ignore case, so values differing only in case count as equal.
        Me.CaseSensitive = False
        ' Constraint violations raise exceptions as rows change instead of being deferred.
        Me.EnforceConstraints = True
        ' The field is assigned before the table is added, so it is already valid when Tables
        ' raises its change event.
        Me.tableESKTITBL2 = New ESKTITBL2DataTable()
        Me.Tables.Add(Me.tableESKTITBL2)
    End Sub

    ''' <summary>
    ''' Returning False keeps the ESKTITBL2 property out of designer serialization, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    Private Function ShouldSerializeESKTITBL2() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Shared handler for the Tables and Relations collections, attached at the end of each
    ''' constructor.
    ''' </summary>
    Private Sub SchemaChanged( _
            ByVal sender As Object, _
            ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter: a removed table must not stay reachable through the cached field.
        ' An added table is not picked up here, so code that adds an ESKTITBL2 table itself must
        ' call InitVars.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    '''<summary>
    '''ESKTITBL2テーブル
    '''</summary>
    <Diagnostics.DebuggerStepThrough()> _
    Partial Public Class ESKTITBL2DataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' Creates the default table under the fixed name ESKTITBL2; the table's InitClass supplies
        ''' its columns.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ESKTITBL2")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Wraps a table read from a schema: it takes the name and table-level settings, but no
        ''' columns or rows, which the data set supplies through Merge.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Reading table.DataSet expects the source table to belong to a DataSet, as tables
            ' read from a schema do. A setting is copied only where it differs from that set, so a
            ' table matching its set keeps inheriting from whichever set it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                MyBase.CaseSensitive = table.CaseSensitive
            End If
            ' Cultures are compared by name. For example, a source table in ja-JP inside an en-US
            ' set is given ja-JP explicitly, while a table in en-US inside an en-US set is left to
            ' inherit.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                MyBase.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                MyBase.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, because
            ' they have no set-level value to inherit.
            MyBase.Prefix = table.Prefix
            MyBase.MinimumCapacity = table.MinimumCapacity
            MyBase.DisplayExpression = table.DisplayExpression
        End Sub

        '''<summary>
        '''行数
        '''</summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Equal to Rows.Count, so an empty table reports zero.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Friend accessors expose each column to code in the same assembly, for typed row access
        ''' and expressions; each returns the field set during the table's initialization.
        ''' </summary>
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
        ''' <summary>
        ''' From here the TEATE columns repeat in groups of four, MIDASHI, KOHEN, HUGO and KAKU, for
        ''' numbers 1 through 17; the number in each name is the only thing that tells the groups
        ''' apart.
        ''' </summary>
        Friend ReadOnly Property TEATE_MIDASHI1Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI1
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN1Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN1
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO1Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO1
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU1Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU1
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI2Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI2
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN2Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN2
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO2Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO2
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU2Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU2
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI3Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI3
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN3Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN3
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO3Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO3
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU3Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU3
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI4Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI4
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN4Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN4
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO4Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO4
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU4Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU4
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI5Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI5
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN5Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN5
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO5Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO5
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU5Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU5
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI6Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI6
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN6Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN6
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO6Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO6
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU6Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU6
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI7Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI7
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN7Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN7
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO7Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO7
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU7Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU7
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI8Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI8
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN8Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN8
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO8Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO8
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU8Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU8
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI9Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI9
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN9Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN9
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO9Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO9
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU9Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU9
            End Get
        End Property
        ''' <summary>
        ''' The tenth TEATE group; the name only shares a prefix with the first group, so lookups by
        ''' name must use the full number.
        ''' </summary>
        Friend ReadOnly Property TEATE_MIDASHI10Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI10
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN10Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN10
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO10Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO10
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU10Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU10
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI11Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI11
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN11Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN11
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO11Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO11
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU11Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU11
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI12Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI12
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN12Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN12
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO12Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO12
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU12Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU12
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI13Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI13
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN13Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN13
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO13Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO13
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU13Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU13
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI14Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI14
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN14Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN14
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO14Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO14
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU14Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU14
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI15Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI15
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN15Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN15
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO15Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO15
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU15Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU15
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI16Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI16
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN16Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN16
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO16Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO16
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU16Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU16
            End Get
        End Property
        Friend ReadOnly Property TEATE_MIDASHI17Column() As DataColumn
            Get
                Return Me.columnTEATE_MIDASHI17
            End Get
        End Property
        Friend ReadOnly Property TEATE_KOHEN17Column() As DataColumn
            Get
                Return Me.columnTEATE_KOHEN17
            End Get
        End Property
        Friend ReadOnly Property TEATE_HUGO17Column() As DataColumn
            Get
                Return Me.columnTEATE_HUGO17
            End Get
        End Property
        Friend ReadOnly Property TEATE_KAKU17Column() As DataColumn
            Get
                Return Me.columnTEATE_KAKU17
            End Get
        End Property
        ''' <summary>
        ''' The KOJO columns follow the same four-column pattern as the TEATE ones, but only for
        ''' numbers 1 through 7.
        ''' </summary>
        Friend ReadOnly Property KOJO_MIDASHI1Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI1
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN1Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN1
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO1Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO1
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU1Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU1
            End Get
        End Property
        Friend ReadOnly Property KOJO_MIDASHI2Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI2
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN2Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN2
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO2Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO2
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU2Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU2
            End Get
        End Property
        Friend ReadOnly Property KOJO_MIDASHI3Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI3
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN3Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN3
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO3Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO3
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU3Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU3
            End Get
        End Property
        Friend ReadOnly Property KOJO_MIDASHI4Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI4
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN4Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN4
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO4Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO4
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU4Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU4
            End Get
        End Property
        ''' <summary>
        ''' The fifth KOJO group, with the same column order as the TEATE groups.
        ''' </summary>
        Friend ReadOnly Property KOJO_MIDASHI5Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI5
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN5Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN5
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO5Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO5
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU5Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU5
            End Get
        End Property
        Friend ReadOnly Property KOJO_MIDASHI6Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI6
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN6Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN6
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO6Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO6
            End Get
        End Property
        Friend ReadOnly Property KOJO_KAKU6Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU6
            End Get
        End Property
        Friend ReadOnly Property KOJO_MIDASHI7Column() As DataColumn
            Get
                Return Me.columnKOJO_MIDASHI7
            End Get
        End Property
        Friend ReadOnly Property KOJO_KOHEN7Column() As DataColumn
            Get
                Return Me.columnKOJO_KOHEN7
            End Get
        End Property
        Friend ReadOnly Property KOJO_HUGO7Column() As DataColumn
            Get
                Return Me.columnKOJO_HUGO7
            End Get
        End Property
        ''' <summary>
        ''' The last column accessor of the table, closing the seventh KOJO group.
        ''' </summary>
        Friend ReadOnly Property KOJO_KAKU7Column() As DataColumn
            Get
                Return Me.columnKOJO_KAKU7
            End Get
        End Property
    End Class

End Class

' Holds one in-memory table of menu-control rows, with eleven columns and a composite key of
' JimushoID, MenuID and StartYmd, and carries it through binary serialization, XML serialization
' and cloning. The outer dataset builds its schema in InitClass and keeps its cached table field
' in step with the base Tables collection through InitVars. InitVars runs after cloning, after
' deserialization, after XML reads and whenever a table or relation is removed. The nested table
' type defines the columns and key, creates typed rows through NewRowFromBuilder, and re-raises
' the base row events as typed events. Each row exposes every column twice: an N-prefixed Object
' property for the raw cell and a typed property.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyMenuControlData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class NkyMenuControlData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' InitClass assigns this to DataSetName, so it is the dataset name written into XML and
    ''' schemas. The XmlRootAttribute above repeats the same text as a literal, so changing only one
    ''' of the two makes them differ.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyMenuControlData"
    ''' <summary>
    ''' Cached reference to the typed table that lives in the base Tables collection. InitVars
    ''' re-resolves it by the name "M_NkyMenuControl", so it becomes Nothing after that table is
    ''' removed or when a deserialized schema does not contain it.
    ''' </summary>
    Private tableM_NkyMenuControl As M_NkyMenuControlDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property, starting at
    ''' IncludeSchema. Because the value lives here rather than in the base class, Clone has to copy
    ''' it by hand.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        ' The public constructor builds the schema inside a BeginInit/EndInit bracket, so the base
        ' class treats the table and constraint setup in InitClass as a single initialization.
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' One delegate instance serves both collections. It is attached only after InitClass, so
        ' adding the table there never reaches SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' The False argument tells the base constructor not to build the schema itself. This
        ' constructor rebuilds it on one of the two paths below.
        MyBase.New(info, context, False)
        ' When the payload is binary, the base class has already restored the tables as their own
        ' typed instances. The table's serialization constructor has also already bound its column
        ' fields, so InitVars(False) only re-reads the table reference and skips the column pass.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' For XML payloads the schema travels as a string under the key "XmlSchema", and the rows
        ' follow separately.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' In IncludeSchema mode the schema is first read into a plain DataSet. That lets the table
        ' be re-created as an M_NkyMenuControlDataTable, so every row later loaded here comes from
        ' NewRowFromBuilder as a typed row.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table is added only if the incoming schema has a table of that name. If it
            ' does not, the table field is left as Nothing once InitVars runs.
            If (Not (ds.Tables("M_NkyMenuControl")) Is Nothing) Then
                ' The Friend table constructor copies only table-level settings and adds no
                ' columns. The columns and constraints arrive through the Merge a few lines below.
                MyBase.Tables.Add(New M_NkyMenuControlDataTable(ds.Tables("M_NkyMenuControl")))
            End If
            ' Dataset-level settings are copied from the schema-only dataset before merging, so
            ' the merge happens under the incoming CaseSensitive, Locale and EnforceConstraints
            ' values.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add brings the missing columns and constraints from the
            ' schema-only dataset into the empty typed table. With preserveChanges False, incoming
            ' values replace current ones.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' This must follow the Merge, because InitVars finds each column field by name and the
            ' columns only exist once the merge has added them.
            Me.InitVars()
        Else
            ' In ExcludeSchema mode the schema text is read straight into this instance instead of
            ' going through a temporary dataset.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema above is in place, so each value lands in a
        ' column that already exists.
        Me.GetSerializationData(info, context)
        ' The handlers are attached last, so none of the table additions made while rebuilding the
        ' schema reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyMenuControl() As M_NkyMenuControlDataTable
        Get
            ' This can return Nothing on the paths where the table is missing, so callers working
            ' with deserialized data may need to check it.
            Return Me.tableM_NkyMenuControl
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(value As Global.System.Data.SchemaSerializationMode)
            ' Only this field changes. GetSchemaSerializable and the serialization paths read the
            ' mode back through the property.
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Same as Tables: the collection is hidden from design-time serialization, and the
            ' base Relations collection is returned unchanged.
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        ' The base DataSet calls this when it needs the derived schema rebuilt. It repeats the
        ' constructor's BeginInit, InitClass, EndInit sequence but attaches no handlers.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone copies the schema without data into a new instance of this type. The
        ' clone's cached fields still have to be rebound to the tables now in its own collection.
        Dim cln As NkyMenuControlData = CType(MyBase.Clone, NkyMenuControlData)
        ' Without this call, the clone's table and column fields could refer to objects other than
        ' those in the clone's Tables collection.
        cln.InitVars()
        ' The mode lives in a field of this class, so it is copied explicitly to keep the clone's
        ' serialization behaviour the same.
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False stops design-time serialization from persisting the Tables collection.
        ' The typed table is rebuilt by InitClass instead.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same as ShouldSerializeTables, applied to the Relations collection.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' This is the XML deserialization entry point. The mode is read from the incoming XML
        ' rather than from this instance, so a stream written with an inline schema takes the
        ' rebuild path even if this instance is set to ExcludeSchema.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the tables InitClass created. Without it, the Tables.Add below would
            ' meet a second table named "M_NkyMenuControl" and fail on the duplicate name.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' Unlike the serialization constructor, this reads schema and data together into the
            ' temporary dataset. The Merge below then carries both across.
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyMenuControl")) Is Nothing) Then
                ' The table is wrapped in the typed class before the merge, for the same reason as
                ' in the serialization constructor: rows merged in afterwards are created as
                ' M_NkyMenuControlRow.
                MyBase.Tables.Add(New M_NkyMenuControlDataTable(ds.Tables("M_NkyMenuControl")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Without an inline schema, the XML is read into the existing typed schema, and
            ' InitVars then refreshes the cached fields.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' Writes this dataset's current schema to a memory stream and parses it back as an
        ' XmlSchema object. Both schema-provider methods use this to get a comparable schema.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound because writing leaves its position at the end, and the reader
        ' must start from the first byte.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        ' The parameterless overload always rebinds the column fields too. Clone, the XML reads
        ' and SchemaChanged rely on this.
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' The table is looked up by name, and CType gives Nothing when no such table exists. If a
        ' table of that name exists but is not the typed class, the cast throws
        ' InvalidCastException.
        Me.tableM_NkyMenuControl = CType(MyBase.Tables("M_NkyMenuControl"), M_NkyMenuControlDataTable)
        ' Passing False rebinds only the table reference. The binary-deserialization path uses it
        ' because the table has already bound its own columns.
        If (initTable = True) Then
            If (Not (Me.tableM_NkyMenuControl) Is Nothing) Then
                Me.tableM_NkyMenuControl.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        ' InitClass fixes the dataset name, prefix, constraint enforcement and serialization mode,
        ' then creates and registers the single typed table.
        Me.DataSetName = NkyMenuControlData.TypeDataSetId
        Me.Prefix = ""
        ' With EnforceConstraints True, the table's unique key and its non-null key columns are
        ' checked as soon as rows are added or changed.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableM_NkyMenuControl = New M_NkyMenuControlDataTable()
        ' The table must be in the base Tables collection for InitVars to find it again by name
        ' later.
        MyBase.Tables.Add(Me.tableM_NkyMenuControl)
        ' Case-sensitive comparison applies to the key as well. For example, key values "a" and
        ' "A" count as different rows, and FindByJimushoIDMenuIDStartYmd treats them as different.
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyMenuControl() As Boolean
        ' Returning False keeps design-time serialization from persisting the table property's
        ' contents.
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals are acted on. After a table is removed, InitVars finds no table of that
        ' name and sets the cached field to Nothing instead of leaving a reference to the detached
        ' table.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' XmlSchemaProviderAttribute points here. It builds a complex type holding one wildcard
        ' element in the dataset's namespace, and makes sure the full dataset schema is present in
        ' the caller's XmlSchemaSet.
        Dim ds As NkyMenuControlData = New NkyMenuControlData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        ' The schema comes from a fresh instance, so it reflects InitClass rather than any changes
        ' made to a live instance.
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' If the set already holds schemas for this target namespace, each one is compared byte
        ' for byte with this schema. An identical match means the type is returned without adding
        ' anything.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' This schema is serialized once into s1. Each candidate is written into s2 so the
                ' two byte streams can be compared.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 before it is reused for the next candidate, so bytes
                    ' left over from a longer earlier schema never remain.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas of different lengths cannot match, so the byte loop runs only when
                    ' the lengths are equal. For example, s1 at 500 bytes against s2 at 480 skips
                    ' straight to the next candidate.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Both streams advance one byte per pass. AndAlso stops reading at the end
                        ' of s1. For example, with two 500-byte streams that first differ at the
                        ' tenth byte, the loop stops with s1.Position at 10.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        ' Reaching the end of s1 after the loop counts as a match, and the schema
                        ' is not added again. In the example above, position 10 against length 500
                        ' moves on to the next candidate.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when the namespace is absent or no existing schema matched. The dataset schema
        ' is then registered, and the same wildcard type is returned.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' The signature of the four typed row events, whose argument carries the typed row and the
    ''' DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub M_NkyMenuControlRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyMenuControlRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class M_NkyMenuControlDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyMenuControlRow)

        ''' <summary>
        ''' Each column field is set when InitClass creates the column for a new table, and
        ''' re-resolved by name in InitVars after cloning, deserialization or a merge.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnMenuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnMenuName As Global.System.Data.DataColumn

        Private columnFuncID As Global.System.Data.DataColumn

        Private columnMethodName As Global.System.Data.DataColumn

        Private columnFormID As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            ' The name is set before InitClass. The dataset's InitVars and the schema paths find
            ' this table by this exact name.
            Me.TableName = "M_NkyMenuControl"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared through their ToString text, so two CultureInfo objects with
            ' the same name count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns from the serialized data, and InitVars
            ' binds the column fields to them by name.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MenuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MenuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMenuName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuncIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuncID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MethodNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMethodName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FormIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFormID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' This is the current row count of the Rows collection, and it includes rows
                ' marked Deleted that have not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyMenuControlRow
            Get
                ' The index goes straight to the Rows collection, so an out-of-range index throws
                ' there, and the result is cast to the typed row.
                Return CType(Me.Rows(index), M_NkyMenuControlRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from OnRowChanging before a change is committed. The base DataTable event fires
        ''' first.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyMenuControlRowChanging As M_NkyMenuControlRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyMenuControlRowChanged As M_NkyMenuControlRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyMenuControlRowDeleting As M_NkyMenuControlRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyMenuControlRowDeleted As M_NkyMenuControlRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyMenuControlRow(ByVal row As M_NkyMenuControlRow)
            ' The row has to come from this table's NewM_NkyMenuControlRow or NewRow, so that its
            ' builder belongs to this table.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyMenuControlRow( _
                    ByVal JimushoID As String, _
                    ByVal MenuID As String, _
                    ByVal StartYmd As String, _
                    ByVal EndYmd As String, _
                    ByVal MenuName As String, _
                    ByVal FuncID As String, _
                    ByVal MethodName As String, _
                    ByVal FormID As String, _
                    ByVal RowVersion() As Byte, _
                    ByVal LastUpdateUserID As String, _
                    ByVal LastUpdateTime As Date) As M_NkyMenuControlRow
            Dim rowM_NkyMenuControlRow As M_NkyMenuControlRow = CType(Me.NewRow, M_NkyMenuControlRow)
            ' ItemArray assigns by position, so this array's order must match the column order in
            ' InitClass, from JimushoID first to LastUpdateTime eleventh. Adding a column means
            ' updating both places together.
            Dim columnValuesArray() As Object = New Object() {JimushoID, MenuID, StartYmd, EndYmd, MenuName, FuncID, MethodName, FormID, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyMenuControlRow.ItemArray = columnValuesArray
            ' Adding the row checks the three non-null key columns and the unique key. A duplicate
            ' of an existing JimushoID, MenuID and StartYmd combination throws instead of being
            ' added.
            Me.Rows.Add(rowM_NkyMenuControlRow)
            Return rowM_NkyMenuControlRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDMenuIDStartYmd(ByVal JimushoID As String, ByVal MenuID As String, ByVal StartYmd As String) As M_NkyMenuControlRow
            ' Rows.Find works on the primary key set up by the unique constraint in InitClass, so
            ' the values must follow its column order. It returns Nothing when no row matches, and
            ' the comparison is case-sensitive.
            Return CType(Me.Rows.Find(New Object() {JimushoID, MenuID, StartYmd}), M_NkyMenuControlRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' As in the dataset's Clone, the cloned table's column fields are rebound to the
            ' clone's own columns.
            Dim cln As M_NkyMenuControlDataTable = CType(MyBase.Clone, M_NkyMenuControlDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Base methods such as Clone call this to create an empty instance of the typed table
            ' rather than a plain DataTable.
            Return New M_NkyMenuControlDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Each lookup is by column name and returns Nothing for a missing column. Renaming a
            ' column in InitClass therefore means renaming it here as well.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnMenuID = MyBase.Columns("MenuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnMenuName = MyBase.Columns("MenuName")
            Me.columnFuncID = MyBase.Columns("FuncID")
            Me.columnMethodName = MyBase.Columns("MethodName")
            Me.columnFormID = MyBase.Columns("FormID")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' Every column is created with a name, a .NET type, no expression and element mapping,
            ' so each one is written as a child element in XML.
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnMenuID = New Global.System.Data.DataColumn("MenuID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMenuID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnMenuName = New Global.System.Data.DataColumn("MenuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMenuName)
            Me.columnFuncID = New Global.System.Data.DataColumn("FuncID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuncID)
            Me.columnMethodName = New Global.System.Data.DataColumn("MethodName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMethodName)
            Me.columnFormID = New Global.System.Data.DataColumn("FormID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFormID)
            ' RowVersion is the only binary column. Its typed property casts directly instead of
            ' going through NullReplace.NStr.
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' The True argument makes this three-column unique constraint the primary key.
            ' FindByJimushoIDMenuIDStartYmd depends on that, and with EnforceConstraints on, any
            ' row whose key values duplicate an existing row's is rejected.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnMenuID, Me.columnStartYmd}, True))
            ' The three key columns refuse DBNull. All other columns may be null, which is why the
            ' row class offers Is...Null and Set...Null helpers only for the eight non-key
            ' columns.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnMenuID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyMenuControlRow() As M_NkyMenuControlRow
            ' NewRow creates a detached row through NewRowFromBuilder. It has to be added with
            ' AddM_NkyMenuControlRow or Rows.Add before it counts as part of the table.
            Return CType(Me.NewRow, M_NkyMenuControlRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' This override makes every row the table creates, including rows from merges and XML
            ' reads, an M_NkyMenuControlRow.
            Return New M_NkyMenuControlRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base table which row class to expect. It must stay consistent with
            ' NewRowFromBuilder.
            Return GetType(M_NkyMenuControlRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handling runs first. The typed event is raised only if something has
            ' subscribed, and it receives the same row, cast to the typed class, together with the
            ' action.
            MyBase.OnRowChanged(e)
            ' M_NkyMenuControlRowChangedEvent is the backing field Visual Basic declares
            ' implicitly for the event. It is Nothing while no handler is attached.
            If (Not (Me.M_NkyMenuControlRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyMenuControlRowChanged(Me, New M_NkyMenuControlRowChangeEvent(CType(e.Row, M_NkyMenuControlRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The typed changing event is raised after the base changing event, in the same way as
            ' OnRowChanged.
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyMenuControlRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyMenuControlRowChanging(Me, New M_NkyMenuControlRowChangeEvent(CType(e.Row, M_NkyMenuControlRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Deleted notifications follow the same order: the base event first, then the typed
            ' event if anyone has subscribed.
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyMenuControlRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyMenuControlRowDeleted(Me, New M_NkyMenuControlRowChangeEvent(CType(e.Row, M_NkyMenuControlRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The Deleting event fires before the row's state becomes Deleted, so handlers can
            ' still read its current values.
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyMenuControlRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyMenuControlRowDeleting(Me, New M_NkyMenuControlRowChangeEvent(CType(e.Row, M_NkyMenuControlRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyMenuControlRow(ByVal row As M_NkyMenuControlRow)
            ' Rows.Remove takes the row out of the collection completely. Unlike DataRow.Delete,
            ' it leaves no row in the Deleted state for later change processing to see.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' XmlSchemaProviderAttribute on the table class points here. The type it builds allows
            ' an optional schema section followed by exactly one change-set element, and fixes two
            ' attributes that tie the content to this dataset and table.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyMenuControlData = New NkyMenuControlData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' The first wildcard accepts zero or more elements of the XML Schema namespace, processed laxly,
            ' so inline schema content may be present or absent.
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue is the schema object model's value for an unbounded maximum.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard has a minimum of one and keeps the default maximum of one, so
            ' exactly one element from the diffgram namespace must follow the optional schema
            ' content.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            ' Lax processing validates that element only where a matching declaration is
            ' available.
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed "namespace" attribute is taken from a fresh dataset instance, so it
            ' follows whatever namespace InitClass leaves set.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            ' The fixed "tableTypeName" attribute names the typed table class, so consumers can
            ' tell which table the content belongs to.
            attribute2.FixedValue = "M_NkyMenuControlDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' This uses the same deduplication as GetTypedDataSetSchema: the dataset schema is
            ' added to the set only when no byte-identical schema with the same target namespace
            ' is already there.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is written once. Each candidate is compared against it
                    ' using the length check and then the byte loop below.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' Reaching the end of s1 means every compared byte matched, so the
                            ' schema is left out and the type is returned early.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' Both streams are closed in Finally, covering the early Return as well as the
                    ' normal fall-through.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Registered when no equal schema was found, including when the set had nothing for
            ' this namespace.
            xs.Add(dsSchema)
            Return type
        End Function

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class M_NkyMenuControlRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning typed table, captured once at construction. Every property uses it to look up
        ''' column names.
        ''' </summary>
        Private tableM_NkyMenuControl As M_NkyMenuControlDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table whose builder created the row. The cast works because only
            ' M_NkyMenuControlDataTable.NewRowFromBuilder constructs this row type.
            Me.tableM_NkyMenuControl = CType(Me.Table, M_NkyMenuControlDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                ' N-prefixed properties give the raw cell value, including DBNull, with no
                ' conversion. Callers can use them to tell a null from a value without going
                ' through the typed accessors.
                Return Me(Me.tableM_NkyMenuControl.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' The raw setter passes any object to the row indexer, and the column's String
                ' type then governs what the row accepts.
                Me(Me.tableM_NkyMenuControl.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' The typed key getters pass the raw cell through NullReplace.NStr. Unlike the
                ' non-key getters, they have no InvalidCastException handler.
                Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Assigning through the indexer raises the Changing and Changed events. Since this
                ' is a key column, it also re-checks the unique key under EnforceConstraints.
                Me(Me.tableM_NkyMenuControl.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMenuID() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.MenuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.MenuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property MenuID() As String
            Get
                ' MenuID is one of the three key columns, so its getter follows the same pattern
                ' as JimushoID, with no exception wrapping.
                Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.MenuIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.MenuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                ' StartYmd is the third key column. It is stored as a String, not a Date, so any
                ' comparison on it is textual.
                Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Try
                    ' The non-key typed getters wrap an InvalidCastException from the conversion
                    ' inside a StrongTypingException whose message names the table and column,
                    ' keeping the original as the inner exception.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Setting a value through the typed property replaces any DBNull. To clear the
                ' column, call SetEndYmdNull.
                Me(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMenuName() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property MenuName() As String
            Get
                Try
                    ' The same wrapping as EndYmd applies here. IsMenuNameNull lets a caller test
                    ' for null without relying on the exception.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'MenuName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuncID() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuncID() As String
            Get
                Try
                    ' FuncID follows the same conversion and wrapping as the other non-key string
                    ' columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'FuncID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMethodName() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property MethodName() As String
            Get
                Try
                    ' The getter converts through NullReplace.NStr, and only an
                    ' InvalidCastException is wrapped. Any other exception passes through
                    ' unchanged.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'MethodName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFormID() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FormID() As String
            Get
                Try
                    ' FormID uses the same pattern. Call IsFormIDNull before reading if a null
                    ' must be told apart from a value.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'FormID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    ' A DBNull cell cannot be cast to Byte(), so reading a null RowVersion throws
                    ' here and is rethrown as StrongTypingException. Check IsRowVersionNull first.
                    Return CType(Me(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                ' The byte array reference is handed to the row as given.
                Me(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    ' LastUpdateUserID is converted and wrapped in the same way as the other
                    ' optional string columns.
                    Return NullReplace.NStr(Me(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' As with RowVersion, the direct cast to Date throws on DBNull, and the error
                    ' is rethrown as StrongTypingException. Use IsLastUpdateTimeNull to avoid
                    ' this.
                    Return CType(Me(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyMenuControl' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            ' Tests the current version of the cell for DBNull. This is the check to make before
            ' reading EndYmd through its typed property.
            Return Me.IsNull(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            ' Writes Convert.DBNull through the indexer, so row-change events fire just as they do
            ' for a normal assignment.
            Me(Me.tableM_NkyMenuControl.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsMenuNameNull() As Boolean
            ' Reports whether MenuName holds DBNull, without attempting any conversion.
            Return Me.IsNull(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetMenuNameNull()
            ' Clears MenuName to DBNull. Only non-key columns have these setters, because the key
            ' columns reject nulls.
            Me(Me.tableM_NkyMenuControl.MenuNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuncIDNull() As Boolean
            ' Null test for FuncID, matching the other optional columns.
            Return Me.IsNull(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuncIDNull()
            ' Sets FuncID to DBNull through the indexer.
            Me(Me.tableM_NkyMenuControl.FuncIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsMethodNameNull() As Boolean
            ' Null test for MethodName.
            Return Me.IsNull(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetMethodNameNull()
            ' Sets MethodName to DBNull.
            Me(Me.tableM_NkyMenuControl.MethodNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFormIDNull() As Boolean
            ' Null test for FormID.
            Return Me.IsNull(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFormIDNull()
            ' Sets FormID to DBNull.
            Me(Me.tableM_NkyMenuControl.FormIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            ' Null test for RowVersion. Its typed getter throws on DBNull, so this check matters
            ' most here.
            Return Me.IsNull(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            ' Sets RowVersion to DBNull.
            Me(Me.tableM_NkyMenuControl.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            ' Null test for LastUpdateUserID.
            Return Me.IsNull(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            ' Sets LastUpdateUserID to DBNull.
            Me(Me.tableM_NkyMenuControl.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            ' Null test for LastUpdateTime. As with RowVersion, its typed getter throws on DBNull.
            Return Me.IsNull(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            ' Sets LastUpdateTime to DBNull.
            Me(Me.tableM_NkyMenuControl.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyMenuControlRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row and the action are captured once in the constructor and exposed read-only, so
        ''' handlers all see the same values.
        ''' </summary>
        Private eventRow As M_NkyMenuControlRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As M_NkyMenuControlRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            ' The table's On... overrides pass in the base event's row, cast to the typed class,
            ' along with its DataRowAction.
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyMenuControlRow
            Get
                ' Returns the row the event concerns. During the Deleted event its values may no
                ' longer be readable in the current version.
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The DataRowAction comes from the base event, such as Add, Change or Delete, so
                ' handlers can tell what kind of change happened.
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

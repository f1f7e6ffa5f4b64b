' Holds rows of one eight-column table, C_NkyDensankiTokureiCalc, in a DataSet subclass that adds
' a typed table, a typed row and typed row-change events. The dataset caches a reference to its
' table, and the table caches references to its columns. InitVars fills both caches, and it must
' run again after any step that rebuilds the schema, such as deserialization, cloning, reading XML
' or removing a table. Handlers on the Tables and Relations collections re-run it on removals.
' Typed row reads go by column name through NullReplace, and an InvalidCastException from that
' call becomes a StrongTypingException.
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyDensankiTokureiCalcData"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class CNkyDensankiTokureiCalcData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' InitClass uses this as the DataSetName, so it becomes the root element name when the dataset
    ''' is written as XML.
    ''' </summary>
    Public Const TypeDataSetId As String = "CNkyDensankiTokureiCalcData"

    ''' <summary>
    ''' Cached typed table returned by the C_NkyDensankiTokureiCalc property. InitClass sets it on
    ''' construction, and InitVars re-reads it by name. It is therefore Nothing whenever Tables
    ''' holds no table with that name.
    ''' </summary>
    Private tableC_NkyDensankiTokureiCalc As C_NkyDensankiTokureiCalcDataTable

    ''' <summary>
    ''' Backing store for the SchemaSerializationMode override. IncludeSchema makes the serialized
    ''' form carry the XML schema with the data. The deserializing constructor and
    ''' ReadXmlSerializable both test for IncludeSchema to choose their branch.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds the schema between BeginInit and EndInit, so initialisation-time checks wait until
    ''' the table is in place. The collection handlers are attached only after InitClass has added
    ''' the table, and they react only to removals anyway.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        ' One delegate instance serves both collections. SchemaChanged decides by the action
        ' whether the caches need refreshing.
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Rebuilds the dataset from serialization data. Passing False to the base constructor leaves
    ''' schema construction to the code below. In binary form the method only refreshes the table
    ''' reference, attaches the handlers and returns without calling GetSerializationData. Otherwise
    ''' the schema string is applied first and the row data is loaded afterwards.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            ' False stops InitVars before the table's column bindings, so only the dataset-level
            ' table reference is refreshed on this path.
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema travels as a string under the key XmlSchema. SerializationInfo.GetValue
        ' throws a SerializationException if that entry is missing.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' A scratch DataSet parses the schema, so the typed table can be registered first and
            ' the rest of the structure merged in.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' Adding a C_NkyDensankiTokureiCalcDataTable with the same name before Merge makes
            ' Merge fill this typed instance instead of adding a plain DataTable. The copying
            ' constructor carries over only the name and table-level settings. The columns arrive
            ' through Merge.
            If (Not (ds.Tables("C_NkyDensankiTokureiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyDensankiTokureiCalcDataTable(ds.Tables("C_NkyDensankiTokureiCalc")))
            End If
            ' Carries the dataset-level settings recorded in the serialized schema over to this
            ' instance.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add adds any columns,
            ' tables or relations that the schema defines and this instance lacks. InitVars then
            ' binds the cached table and column fields to the merged result.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' With ExcludeSchema the schema string is read straight into this instance, and no
            ' typed table is registered beforehand on this branch.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data that travels with the schema. It must follow the schema steps above
        ' so the columns exist to receive the values.
        Me.GetSerializationData(info, context)
        ' Handlers are attached last, so building the schema during deserialization does not
        ' trigger SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Typed access to the single table. It returns Nothing after that table is removed from
    ''' Tables, because SchemaChanged re-runs InitVars on removal.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_NkyDensankiTokureiCalc() As C_NkyDensankiTokureiCalcDataTable
        Get
            Return Me.tableC_NkyDensankiTokureiCalc
        End Get
    End Property

    ''' <summary>
    ''' Overridden to keep the mode in this class's own field. Clone copies it across explicitly,
    ''' and InitClass sets it to IncludeSchema for new instances.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.BrowsableAttribute(True), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base property only to hide the collection from designer serialization. It
    ''' returns the base collection unchanged, so adding or removing tables through it still raises
    ''' the CollectionChanged events that SchemaChanged listens to.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    ''' <summary>
    ''' Same as Tables: the base relation collection, hidden from designer serialization, whose
    ''' removals also reach SchemaChanged.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Base hook for initialising a derived dataset. It runs the same BeginInit, InitClass and
    ''' EndInit sequence as the public constructor but attaches no schema-change handlers.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' The base Clone produces the copy as this type. InitVars then points the copy's cached table
    ''' and column fields at the copy's own objects, so its typed properties resolve against its own
    ''' tables. The mode is copied explicitly, so a clone of an ExcludeSchema instance keeps
    ''' ExcludeSchema instead of the IncludeSchema that InitClass sets.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CNkyDensankiTokureiCalcData = CType(MyBase.Clone, CNkyDensankiTokureiCalcData)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False stops design-time serialization from persisting the Tables collection.
    ''' InitClass recreates the table whenever an instance is constructed.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returning False keeps the Relations collection out of design-time serialization, the same
    ''' way as Tables.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Used when this dataset is read as IXmlSerializable content. With an inline schema, this
    ''' instance is emptied and a scratch DataSet reads schema and data together. The typed table is
    ''' registered under the expected name before Merge so the rows land in it, and InitVars rebinds
    ''' afterwards. Without an inline schema, ReadXml reads directly into the existing structure.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset clears the existing tables and relations so that the incoming structure
            ' replaces them. The cached fields are refreshed by the InitVars call at the end of
            ' this branch.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml on the scratch set consumes both the inline schema and the rows, which Merge
            ' then moves into this instance.
            ds.ReadXml(reader)
            If (Not (ds.Tables("C_NkyDensankiTokureiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyDensankiTokureiCalcDataTable(ds.Tables("C_NkyDensankiTokureiCalc")))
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
            ' This path relies on the schema this instance already has, and InitVars rebinds the
            ' caches once the data is read.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Produces the dataset's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back. Both schema-provider methods in this document call it on a fresh instance.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required. The writer leaves the position at the end, and reading from there
        ' would find no document to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Refreshes both the table reference and the table's own column references.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Looks the table up by name and casts it. A plain DataTable with that name would make the
    ''' cast throw InvalidCastException, which is why both deserialization paths register a typed
    ''' table before merging. A missing table gives Nothing, and the column refresh is then skipped.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableC_NkyDensankiTokureiCalc = CType(MyBase.Tables("C_NkyDensankiTokureiCalc"), C_NkyDensankiTokureiCalcDataTable)
        If (initTable = True) Then
            If (Not (Me.tableC_NkyDensankiTokureiCalc) Is Nothing) Then
                Me.tableC_NkyDensankiTokureiCalc.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Defines the schema of a newly built instance: its name, an empty prefix, enforced
    ''' constraints, an inline schema, the typed table and case-sensitive comparisons. The table is
    ''' added here, so running this twice on one instance would try to add a second table with the
    ''' same name, and DataTableCollection rejects that.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' Constraint checks run as rows change. InitClass on the table defines no keys or unique
        ' constraints for them to enforce.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NkyDensankiTokureiCalc = New C_NkyDensankiTokureiCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyDensankiTokureiCalc)
        ' Makes string comparisons in Select, sorting and filtering on this dataset case
        ' sensitive.
        Me.CaseSensitive = True
    End Sub

    ''' <summary>
    ''' Follows the ShouldSerialize naming convention for the C_NkyDensankiTokureiCalc property, so
    ''' design-time serialization skips that property.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeC_NkyDensankiTokureiCalc() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Re-runs InitVars only when a table or relation is removed, so the cached table field never
    ''' outlives its table. For example, after C_NkyDensankiTokureiCalc is removed, the name lookup
    ''' finds nothing, the field becomes Nothing and the column refresh is skipped. Add and Refresh
    ''' actions leave the caches untouched.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Schema provider named by the XmlSchemaProviderAttribute on this class. It describes the
    ''' dataset as a complex type holding one xs:any in the dataset's namespace. It adds the
    ''' dataset's full schema to xs unless the set already holds a schema for that target namespace
    ''' whose serialized bytes match. Both return paths give the same complex type.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As CNkyDensankiTokureiCalcData = New CNkyDensankiTokureiCalcData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A comparison is needed only when xs already holds schemas for the same target namespace.
        ' Otherwise the schema is simply added at the end.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The candidate schema is written once into s1. Each stored schema is then written
                ' into s2 after s2 is truncated to zero, so s2 never holds bytes left over from an
                ' earlier schema.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Lengths are compared first as a cheap filter. For example, a 1,200-byte s1
                    ' against a 1,180-byte stored schema is passed over without reading any bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Both streams are read in step from the start while their bytes agree,
                        ' and each pass advances both positions by one. With two 1,200-byte
                        ' streams whose bytes all agree, the loop stops when s1.Position reaches
                        ' 1,200. The next test then succeeds, and the type is returned without
                        ' adding the schema a second time.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))


                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If

                Loop
            Finally
                ' The Finally block closes both memory streams whether the method returns from
                ' inside the loop or falls through to the add.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when no stored schema passed the comparison, so the dataset schema is registered
        ' in the caller's set.
        xs.Add(dsSchema)
        Return type
    End Function

    ''' <summary>
    ''' Signature shared by the table's four typed row events. The event arguments carry the typed
    ''' row and the DataRowAction.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub C_NkyDensankiTokureiCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyDensankiTokureiCalcRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class C_NkyDensankiTokureiCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyDensankiTokureiCalcRow)

        ''' <summary>
        ''' Cached column references returned by the *Column properties. InitClass creates them, and
        ''' InitVars re-reads them by name after cloning or deserialization, leaving Nothing for any
        ''' name that is missing.
        ''' </summary>
        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnKazeiTaisho As Global.System.Data.DataColumn

        Private columnZeigaku As Global.System.Data.DataColumn

        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn

        Private columnFuyosuChoseiKbn As Global.System.Data.DataColumn

        Private columnShahoKojoGoKyuyo As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before InitClass, and the columns are added between BeginInit and
        ''' EndInit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyDensankiTokureiCalc"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Copies the shape of another table without its columns or rows. Name, prefix and minimum
        ''' capacity are always copied. Case sensitivity, locale and namespace are set only where
        ''' they differ from the source table's DataSet, so matching values keep following the
        ''' owning dataset. table.DataSet is dereferenced, so the source must belong to a DataSet,
        ''' as the scratch tables passed in this document do.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString names. For example, a table in ja-JP inside a
            ' dataset in en-US gets ja-JP set explicitly.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor restores columns and rows from the serialized data. InitVars then
        ''' binds the cached column fields, which would otherwise stay Nothing, since InitClass does
        ''' not run on this path.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This and the following *Column properties return the cached column objects as they are.
        ''' They are Nothing until InitClass or InitVars has bound them.
        ''' </summary>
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShahoKojoGoKyuyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKojoGoKyuyo
            End Get
        End Property

        ''' <summary>
        ''' Counts every entry in Rows, including rows marked Deleted whose deletion has not yet
        ''' been accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given index. Rows throws IndexOutOfRangeException for an index
        ''' outside 0 to Count-1, for example index 3 in a three-row table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyDensankiTokureiCalcRow
            Get
                Return CType(Me.Rows(index), C_NkyDensankiTokureiCalcRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised from the OnRow* overrides below, after the base
        ''' DataTable events, and carry the typed row.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyDensankiTokureiCalcRowChanging As C_NkyDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyDensankiTokureiCalcRowChanged As C_NkyDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyDensankiTokureiCalcRowDeleting As C_NkyDensankiTokureiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyDensankiTokureiCalcRowDeleted As C_NkyDensankiTokureiCalcRowChangeEventHandler

        ''' <summary>
        ''' Appends a row created by NewC_NkyDensankiTokureiCalcRow. DataRowCollection.Add throws
        ''' ArgumentException for a row that already belongs to a table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddC_NkyDensankiTokureiCalcRow(ByVal row As C_NkyDensankiTokureiCalcRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates the row through NewRow so it is typed, then assigns all eight values at once
        ''' through ItemArray in column order. The array order must stay aligned with InitClass:
        ''' passing Tsuki 4 and Kai 1, for example, puts 4 at position 0 and 1 at position 1. Type
        ''' conversion and constraint checks happen on the ItemArray assignment and on Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddC_NkyDensankiTokureiCalcRow(ByVal Tsuki As Integer, ByVal Kai As Integer, ByVal KanriID As Integer, ByVal KazeiTaisho As Decimal, ByVal Zeigaku As Decimal, ByVal KoumokuKeisanShiki As String, ByVal FuyosuChoseiKbn As Boolean, ByVal ShahoKojoGoKyuyo As Decimal) As C_NkyDensankiTokureiCalcRow
            Dim rowC_NkyDensankiTokureiCalcRow As C_NkyDensankiTokureiCalcRow = CType(Me.NewRow, C_NkyDensankiTokureiCalcRow)
            Dim columnValuesArray() As Object = New Object() {Tsuki, Kai, KanriID, KazeiTaisho, Zeigaku, KoumokuKeisanShiki, FuyosuChoseiKbn, ShahoKojoGoKyuyo}
            rowC_NkyDensankiTokureiCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyDensankiTokureiCalcRow)
            Return rowC_NkyDensankiTokureiCalcRow
        End Function

        ''' <summary>
        ''' CreateInstance lets the base clone produce this type. InitVars then binds the clone's
        ''' column fields to its own copied columns, so its rows do not resolve names through the
        ''' original's columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyDensankiTokureiCalcDataTable = CType(MyBase.Clone, C_NkyDensankiTokureiCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base DataTable calls this when it needs a new empty instance, as in Clone, so copies
        ''' are typed tables. The new instance builds its columns through the public constructor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyDensankiTokureiCalcDataTable()
        End Function

        ''' <summary>
        ''' Each name lookup returns Nothing for a missing column instead of throwing. A row
        ''' property that reads ColumnName through such a field then fails with a
        ''' NullReferenceException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnZeigaku = MyBase.Columns("Zeigaku")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
            Me.columnFuyosuChoseiKbn = MyBase.Columns("FuyosuChoseiKbn")
            Me.columnShahoKojoGoKyuyo = MyBase.Columns("ShahoKojoGoKyuyo")
        End Sub

        ''' <summary>
        ''' Defines the eight columns in order, each mapped as an XML element with no expression.
        ''' This order fixes the ItemArray positions used by AddC_NkyDensankiTokureiCalcRow, from
        ''' Tsuki at 0 through ShahoKojoGoKyuyo at 7. No column is made non-null or given a default,
        ''' so a new row starts with DBNull in every column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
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
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnFuyosuChoseiKbn = New Global.System.Data.DataColumn("FuyosuChoseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiKbn)
            Me.columnShahoKojoGoKyuyo = New Global.System.Data.DataColumn("ShahoKojoGoKyuyo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKojoGoKyuyo)
            ' These names are stored as extended properties of the table and are written out with
            ' its XML schema.
            Me.ExtendedProperties.Add("Generator_TablePropName", "_C_NkyDensankiTokureiCalc")
            Me.ExtendedProperties.Add("Generator_UserTableName", "C_NkyDensankiTokureiCalc")
            Me.CaseSensitive = True
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with DBNull in each column. It is not part of Rows until it
        ''' is passed to AddC_NkyDensankiTokureiCalcRow or Rows.Add.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewC_NkyDensankiTokureiCalcRow() As C_NkyDensankiTokureiCalcRow
            Return CType(Me.NewRow, C_NkyDensankiTokureiCalcRow)
        End Function

        ''' <summary>
        ''' The base NewRow and row loading create rows through this method, so every row of this
        ''' table is a C_NkyDensankiTokureiCalcRow. The casts in Item and in the event overrides
        ''' depend on that.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyDensankiTokureiCalcRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable which row type to use when it allocates row arrays for this
        ''' table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyDensankiTokureiCalcRow)
        End Function

        ''' <summary>
        ''' Runs the base handling first so the standard RowChanged event fires, then raises the
        ''' typed event only when a handler is attached, which avoids building event arguments when
        ''' nobody is listening. The cast of e.Row holds because every row comes from
        ''' NewRowFromBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyDensankiTokureiCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyDensankiTokureiCalcRowChanged(Me, New C_NkyDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Same order as OnRowChanged: the base RowChanging event fires first, then the typed one,
        ''' which receives the row before the change completes.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyDensankiTokureiCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyDensankiTokureiCalcRowChanging(Me, New C_NkyDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Base RowDeleted first, then the typed event. The row is in the Deleted state by then, so
        ''' its current values cannot be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyDensankiTokureiCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyDensankiTokureiCalcRowDeleted(Me, New C_NkyDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Base RowDeleting first, then the typed event, while the row's values are still readable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyDensankiTokureiCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyDensankiTokureiCalcRowDeleting(Me, New C_NkyDensankiTokureiCalcRowChangeEvent(CType(e.Row, C_NkyDensankiTokureiCalcRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright instead of marking it Deleted, so it drops out of GetChanges
        ''' and will not show up as a deletion in a later update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveC_NkyDensankiTokureiCalcRow(ByVal row As C_NkyDensankiTokureiCalcRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider named by the attribute on the table class. The complex type allows any
        ''' number of XML Schema elements, processed laxly, followed by at least one diffgram
        ''' element. It also carries fixed namespace and tableTypeName attributes that identify the
        ''' table. The schema of a fresh dataset is then added to xs unless a byte-identical one is
        ''' already stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyDensankiTokureiCalcData = New CNkyDensankiTokureiCalcData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = Global.System.Xml.Schema.XmlSchema.Namespace
            ' MinOccurs 0 and MaxOccurs Decimal.MaxValue give this wildcard a range of zero to
            ' unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram wildcard must occur at least once, and MaxOccurs keeps its default.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' Fixed to the namespace of a freshly built dataset, so this attribute agrees with the
            ' xs:any namespace used in GetTypedDataSetSchema.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "C_NkyDensankiTokureiCalcDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as in GetTypedDataSetSchema: the candidate is written once, and
            ' each stored schema for the namespace is compared by length and then byte by byte.
            If xs.Contains(dsSchema.TargetNamespace) Then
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
                    ' Both streams are closed whether a match returns early or the loop finishes.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' No stored schema matched, so the dataset schema is registered in the set.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class C_NkyDensankiTokureiCalcRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Typed owning table, captured once in the constructor. Every property goes through it to
        ''' find its column's name.
        ''' </summary>
        Private tableC_NkyDensankiTokureiCalc As C_NkyDensankiTokureiCalcDataTable

        ''' <summary>
        ''' Rows are created only through the table's NewRowFromBuilder, so Me.Table is already a
        ''' C_NkyDensankiTokureiCalcDataTable and the cast succeeds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyDensankiTokureiCalc = CType(Me.Table, C_NkyDensankiTokureiCalcDataTable)
        End Sub

        ''' <summary>
        ''' Untyped access to Tsuki. The getter returns the stored value as it is, DBNull included,
        ''' and the setter accepts DBNull, so callers can read or clear the raw value without the
        ''' typed conversion below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The typed read passes the raw value, which may be DBNull, to NullReplace.NInt. Only an
        ''' InvalidCastException from that call is caught and rethrown as a StrongTypingException
        ''' naming the table and column, with the original as inner exception. Any other exception
        ''' passes through unchanged. The setter stores the Integer directly.
        ''' </summary>
        Public Property Tsuki() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'Tsuki' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw Kai value, DBNull included, with the same read-and-write behaviour as NTsuki.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as Tsuki: NullReplace.NInt converts the raw value, and only an
        ''' InvalidCastException is rewrapped.
        ''' </summary>
        Public Property Kai() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'Kai' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw KanriID value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer read through NullReplace.NInt, with the same exception wrapping as Tsuki.
        ''' </summary>
        Public Property KanriID() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'KanriID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw KazeiTaisho value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal column, so the read goes through NullReplace.NDec instead of NInt. The exception
        ''' handling matches Tsuki.
        ''' </summary>
        Public Property KazeiTaisho() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw Zeigaku value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZeigaku() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal read through NullReplace.NDec, with an InvalidCastException wrapped as a
        ''' StrongTypingException.
        ''' </summary>
        Public Property Zeigaku() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'Zeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw KoumokuKeisanShiki value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' String column, so the read goes through NullReplace.NStr. The wrapping of an
        ''' InvalidCastException matches the other typed getters.
        ''' </summary>
        Public Property KoumokuKeisanShiki() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'KoumokuKeisanShiki' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw FuyosuChoseiKbn value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosuChoseiKbn() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean column, so the read goes through NullReplace.NBool, with the same exception
        ''' wrapping.
        ''' </summary>
        Public Property FuyosuChoseiKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'FuyosuChoseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw ShahoKojoGoKyuyo value, DBNull included.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShahoKojoGoKyuyo() As Object
            Get
                Return Me(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Decimal read through NullReplace.NDec. The message below is split across two literals,
        ''' and the concatenation gives the same text pattern as the other getters.
        ''' </summary>
        Public Property ShahoKojoGoKyuyo() As Decimal
            Get
                Try
                    Return NullReplace.NDec(Me(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyDensankiTokureiCalc' にある列 'ShahoKojoGoKyuyo' の値は DBNu" & _
                            "ll です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests the stored value for DBNull by column name through DataRow.IsNull. The typed
        ''' getter's result for DBNull depends on NullReplace.NInt, so this is the direct test.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTsukiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull, after which IsTsukiNull returns True and NTsuki returns DBNull. Like any
        ''' assignment, it goes through the table's row-change notifications.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTsukiNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.TsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for Kai, independent of what NullReplace returns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKaiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in Kai.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKaiNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.KaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for KanriID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in KanriID.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKanriIDNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for KazeiTaisho, independent of NullReplace.NDec.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in KazeiTaisho.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKazeiTaishoNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.KazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for Zeigaku.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in Zeigaku.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetZeigakuNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.ZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for KoumokuKeisanShiki, independent of NullReplace.NStr.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in KoumokuKeisanShiki.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for FuyosuChoseiKbn, independent of NullReplace.NBool.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyosuChoseiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in FuyosuChoseiKbn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyosuChoseiKbnNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.FuyosuChoseiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Direct DBNull test for ShahoKojoGoKyuyo.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShahoKojoGoKyuyoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in ShahoKojoGoKyuyo.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShahoKojoGoKyuyoNull()
            Me(Me.tableC_NkyDensankiTokureiCalc.ShahoKojoGoKyuyoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class C_NkyDensankiTokureiCalcRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set once in the constructor and exposed read-only, so every handler sees the row and
        ''' action as the table reported them.
        ''' </summary>
        Private eventRow As C_NkyDensankiTokureiCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The table's OnRow* overrides build these arguments from the typed row and the action in
        ''' the base event arguments.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As C_NkyDensankiTokureiCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The typed row affected. For a Deleted action its current values can no longer be read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As C_NkyDensankiTokureiCalcRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction, such as Add, Change or Delete, that the table reported for this
        ''' event.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

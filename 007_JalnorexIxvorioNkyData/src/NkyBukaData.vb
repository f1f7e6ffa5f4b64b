' A typed DataSet holds one table, M_NkyBuka, with thirteen columns keyed on JimushoID, NaibuID,
' BukaID and StartYmd, together with typed row and row-event classes. InitClass builds the schema
' when the dataset is constructed. The deserialization constructor and ReadXmlSerializable instead
' rebuild it from a serialized XML schema, then call InitVars to rebind the cached table and
' column fields that every row property reads through. Each column is exposed twice on the row: an
' N-prefixed Object property holding the raw value, and a typed property that converts through
' NStr or NInt from the imported NullReplace module. The shared schema-provider functions add the
' dataset schema to an XmlSchemaSet unless a byte-identical one is already registered for its
' namespace.
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyBukaData"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Public Class NkyBukaData
    Inherits Global.System.Data.DataSet
    
    ''' <summary>
    ''' InitClass assigns this as the DataSetName, and it matches the XmlRoot name in the attributes
    ''' above, so a freshly built instance writes XML under this element name.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyBukaData"
    
    ''' <summary>
    ''' Cached typed reference to the table in Tables. InitClass sets it for new instances, and
    ''' InitVars re-reads it by name after deserialization, cloning or a table removal; it is
    ''' Nothing when no table named M_NkyBuka exists.
    ''' </summary>
    Private tableM_NkyBuka As M_NkyBukaDataTable
    
    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode. InitClass assigns IncludeSchema
    ''' again, Clone copies it to the clone, and the deserialization paths compare the incoming mode
    ''' against IncludeSchema to choose how to rebuild.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        ' BeginInit and EndInit bracket InitClass so that the table, its columns and its key
        ' constraint are set up as one initialization block.
        Me.BeginInit
        Me.InitClass
        ' The handlers are attached only after InitClass has added the table. SchemaChanged reacts
        ' only to removals, so later additions leave the cached field untouched.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        ' Passing False tells the base not to construct the schema from the serialization data,
        ' because the branches below rebuild it in the typed form this class needs.
        MyBase.New(info, context, false)
        ' In the binary case the tables are already in Tables once the base constructor returns,
        ' so only the cached table field is rebound. InitVars(False) skips the table's column
        ' rebind, and the method returns before any XML schema text is read.
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema text stored under the XmlSchema key drives both branches below;
        ' GetSerializationData loads the rows later.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        ' With IncludeSchema, the schema is first parsed into a scratch DataSet so that a typed
        ' M_NkyBukaDataTable can be inserted under the same name. Merge then fills that typed
        ' table rather than creating a plain one. MissingSchemaAction.Add brings in the columns,
        ' which the Friend table constructor does not create.
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            ' The typed table is added only when the parsed schema contains a table of that name;
            ' otherwise tableM_NkyBuka stays Nothing after InitVars.
            If (Not (ds.Tables("M_NkyBuka")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyBukaDataTable(ds.Tables("M_NkyBuka")))
            End If
            ' This constructor never calls InitClass, so the dataset-level name, prefix,
            ' namespace, locale, case sensitivity and constraint enforcement all come from the
            ' parsed schema instead.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            ' Before this call the table's column fields are still Nothing. The call rebinds the
            ' cached table and its column fields now that Merge has created the columns.
            Me.InitVars
        Else
            ' ExcludeSchema path: the schema text is read straight into this instance instead of
            ' going through a scratch DataSet.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Row data is loaded only after the schema exists, because it is matched against the
        ' tables and columns set up above.
        Me.GetSerializationData(info, context)
        ' The removal handler is attached last, after all schema work, as in the public
        ' constructor.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property M_NkyBuka() As M_NkyBukaDataTable
        Get
            ' Returns the cached field rather than looking in Tables, so it reflects the last
            ' InitVars. After loading a schema that lacks the table, it returns Nothing.
            Return Me.tableM_NkyBuka
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            ' Returns the base relations collection, hidden from designer serialization like
            ' Tables; InitClass adds no relations.
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone produces a new NkyBukaData. InitVars then points the clone's cached table
        ' and column fields at the clone's own objects. The serialization mode is copied
        ' explicitly because it is kept in a field of this class.
        Dim cln As NkyBukaData = CType(MyBase.Clone,NkyBukaData)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returns False so the designer does not persist Tables, since the public constructor
        ' recreates the table through InitClass.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Returns False so the designer does not persist Relations; this dataset declares none.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Follows the IncludeSchema branch of the deserialization constructor, but reads schema
        ' and data together from the reader. Reset first empties this instance, so the typed table
        ' can be added under its name without clashing with the one InitClass created.
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ' ReadXml loads both schema and rows into the scratch DataSet, so the Merge below
            ' copies rows as well as the columns the typed shell lacks.
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyBuka")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyBukaDataTable(ds.Tables("M_NkyBuka")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            ' Without an embedded schema, the XML is read into the existing tables, and InitVars
            ' refreshes the cached fields in case the table set changed.
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        ' The schema is written to memory and parsed back, so callers get an XmlSchema object
        ' built from the dataset's current structure.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream; without this the reader would start at the end and find no content
        ' to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        ' Parameterless form used by Clone, ReadXmlSerializable, SchemaChanged and the
        ' IncludeSchema deserialization path; it always rebinds the table's column fields as well.
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        ' Looks the table up by name. A missing table gives Nothing, while a table of that name
        ' that is not an M_NkyBukaDataTable makes the cast throw InvalidCastException.
        Me.tableM_NkyBuka = CType(MyBase.Tables("M_NkyBuka"),M_NkyBukaDataTable)
        ' Column fields are rebound only on request; the binary deserialization path passes False.
        If (initTable = true) Then
            If (Not (Me.tableM_NkyBuka) Is Nothing) Then
                Me.tableM_NkyBuka.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        ' Sets the fixed schema for a new instance: the dataset name, an empty prefix, constraint
        ' enforcement and IncludeSchema mode.
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        ' Constructing the typed table runs its own InitClass, so its columns, primary key and
        ' non-null rules exist before it is added here.
        Me.tableM_NkyBuka = New M_NkyBukaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyBuka)
        ' With case sensitivity on, string keys that differ only in case, such as abc and ABC,
        ' count as different rows. The table's InitClass sets the same value on the table.
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeM_NkyBuka() As Boolean
        ' Private designer hook that reports the M_NkyBuka property as not needing serialization,
        ' consistent with ShouldSerializeTables.
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter. After a table leaves Tables, InitVars re-reads the cached field so
        ' it no longer refers to the removed table and becomes Nothing. Add and Refresh actions
        ' are ignored.
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        ' A throwaway instance supplies the schema through GetSchemaSerializable. The complex type
        ' handed to the XML serializer is just a sequence holding one wildcard element in the
        ' dataset's namespace.
        Dim ds As NkyBukaData = New NkyBukaData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' When the set already holds schemas for this target namespace, each one is serialized and
        ' compared byte for byte with this schema. A match returns without adding anything, so
        ' repeated calls do not register the same schema twice.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' s1 is written once with this dataset's schema bytes; s2 is refilled for each
                ' candidate schema in the set.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' SetLength(0) empties s2 before the next candidate is written, so bytes from
                    ' a longer earlier candidate cannot remain at its end.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Candidates whose byte length differs are skipped without reading. Example: a
                    ' 900-byte s1 goes on to the byte loop against a 900-byte candidate, but moves
                    ' straight to the next schema against an 880-byte one.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        ' Each step reads one byte from each stream, and the loop stops at the
                        ' first unequal pair or when s1 reaches its end. Both positions advance
                        ' together because each ReadByte moves its own stream.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        ' Reading s1 to its end is taken as a match, and the type is returned
                        ' without adding the schema. Example: unequal bytes at index 299 of a
                        ' 900-byte stream stop the loop with Position 300, so the next candidate
                        ' is tried.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' from inside the loop.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' Reached when no identical schema was found, or when the set had none for this namespace;
        ' the dataset schema is then registered.
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub M_NkyBukaRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyBukaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class M_NkyBukaDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyBukaRow)
        
        ''' <summary>
        ''' Column fields are cached references that InitClass creates and InitVars re-reads by
        ''' name; the typed row properties reach each value through their ColumnName.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnBukaID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' StartYmd is the fourth key column and is stored as a String, so Find compares it as text
        ''' rather than as a date.
        ''' </summary>
        Private columnStartYmd As Global.System.Data.DataColumn
        
        Private columnEndYmd As Global.System.Data.DataColumn
        
        Private columnBukaCode As Global.System.Data.DataColumn
        
        Private columnBukaName As Global.System.Data.DataColumn
        
        Private columnKomonsakiBumonCode As Global.System.Data.DataColumn
        
        Private columnZaiBumonNaibuID As Global.System.Data.DataColumn
        
        Private columnBukaBunrui As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' RowVersion holds a Byte() value; it is outside the key and may be DBNull.
        ''' </summary>
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' LastUpdateTime is typed Date, unlike StartYmd and EndYmd, which are Strings.
        ''' </summary>
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The name is set before InitClass, so the table is already named M_NkyBuka when its
            ' columns and constraint are created; NkyBukaData.InitVars finds it by this name.
            Me.TableName = "M_NkyBuka"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' Case sensitivity, locale and namespace are copied only where the source table
            ' differs from its dataset; otherwise the new table keeps inheriting them. The
            ' comparison reads table.DataSet, so the source table must belong to a DataSet.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string names, so two culture objects with the same
            ' name count as equal.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            ' MinimumCapacity is copied so the shell reserves the same initial row space as the
            ' parsed table.
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base constructor restores the columns and rows from the serialization data;
            ' InitVars then points the column fields at them.
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                ' Each column accessor returns a cached field; after a schema load that lacks a
                ' column, the matching accessor returns Nothing.
                Return Me.columnJimushoID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BukaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BukaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KomonsakiBumonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKomonsakiBumonCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZaiBumonNaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZaiBumonNaibuID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BukaBunruiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaBunrui
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, which includes rows marked deleted until their
                ' changes are accepted.
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyBukaRow
            Get
                ' Casts the row at the index to the typed row; an index outside 0 to Count-1
                ' throws from the Rows collection.
                Return CType(Me.Rows(index),M_NkyBukaRow)
            End Get
        End Property
        
        ''' <summary>
        ''' The four typed events are raised from the OnRow overrides below, after the base handling
        ''' has run. Each carries the row already cast to M_NkyBukaRow.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBukaRowChanging As M_NkyBukaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBukaRowChanged As M_NkyBukaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBukaRowDeleting As M_NkyBukaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBukaRowDeleted As M_NkyBukaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_NkyBukaRow(ByVal row As M_NkyBukaRow)
            ' Adds a row made by NewM_NkyBukaRow; the add enforces the primary key and the
            ' non-null rule on the four key columns.
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_NkyBukaRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal BukaID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal BukaCode As String, ByVal BukaName As String, ByVal KomonsakiBumonCode As String, ByVal ZaiBumonNaibuID As Integer, ByVal BukaBunrui As String, ByVal RowVersion As Byte(), ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyBukaRow
            ' A detached typed row is created, filled positionally and then added. The value array
            ' must follow InitClass's column order, because ItemArray assigns by index.
            Dim rowM_NkyBukaRow As M_NkyBukaRow = CType(Me.NewRow,M_NkyBukaRow)
            ' The order is JimushoID, NaibuID, BukaID, StartYmd, EndYmd, BukaCode, BukaName,
            ' KomonsakiBumonCode, ZaiBumonNaibuID, BukaBunrui, RowVersion, LastUpdateUserID,
            ' LastUpdateTime.
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, BukaID, StartYmd, EndYmd, BukaCode, BukaName, KomonsakiBumonCode, ZaiBumonNaibuID, BukaBunrui, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyBukaRow.ItemArray = columnValuesArray
            ' Rows.Add raises ConstraintException when another row already has the same four key
            ' values. Example: adding JimushoID X, NaibuID 1, BukaID 2 and StartYmd S twice fails
            ' on the second call.
            Me.Rows.Add(rowM_NkyBukaRow)
            Return rowM_NkyBukaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDBukaIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal BukaID As Integer, ByVal StartYmd As String) As M_NkyBukaRow
            ' Find uses the primary key set in InitClass, so the values must be given in the key's
            ' column order; it returns Nothing when no row matches. String parts are compared
            ' case-sensitively because CaseSensitive is True.
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, BukaID, StartYmd}),M_NkyBukaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the structure into a typed instance obtained through
            ' CreateInstance; InitVars then rebinds that clone's column fields to the columns in
            ' its own Columns collection.
            Dim cln As M_NkyBukaDataTable = CType(MyBase.Clone,M_NkyBukaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Lets base operations such as Clone produce an M_NkyBukaDataTable instead of a plain
            ' DataTable.
            Return New M_NkyBukaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            ' Re-reads each column by name; a name not present leaves that field Nothing.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnBukaID = MyBase.Columns("BukaID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnBukaName = MyBase.Columns("BukaName")
            Me.columnKomonsakiBumonCode = MyBase.Columns("KomonsakiBumonCode")
            Me.columnZaiBumonNaibuID = MyBase.Columns("ZaiBumonNaibuID")
            Me.columnBukaBunrui = MyBase.Columns("BukaBunrui")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' Creates the thirteen columns, key columns first, in the order that ItemArray and
            ' AddM_NkyBukaRow rely on.
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnBukaID = New Global.System.Data.DataColumn("BukaID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnBukaName = New Global.System.Data.DataColumn("BukaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaName)
            Me.columnKomonsakiBumonCode = New Global.System.Data.DataColumn("KomonsakiBumonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKomonsakiBumonCode)
            Me.columnZaiBumonNaibuID = New Global.System.Data.DataColumn("ZaiBumonNaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZaiBumonNaibuID)
            Me.columnBukaBunrui = New Global.System.Data.DataColumn("BukaBunrui", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaBunrui)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' Composite key on JimushoID, NaibuID, BukaID and StartYmd. The final True makes it
            ' the table's primary key, which Find depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnBukaID, Me.columnStartYmd}, true))
            ' The four key columns refuse DBNull. The other nine stay nullable, which is why only
            ' those nine have Is...Null and Set...Null helpers on the row.
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnBukaID.AllowDBNull = false
            Me.columnStartYmd.AllowDBNull = false
            ' Case-sensitive string comparison applies to the key constraint and to Find, matching
            ' the dataset setting.
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewM_NkyBukaRow() As M_NkyBukaRow
            ' Returns a detached typed row carrying this table's schema; it joins the table only
            ' when passed to AddM_NkyBukaRow.
            Return CType(Me.NewRow,M_NkyBukaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Makes every row this table creates an M_NkyBukaRow, which the casts in Item, Find
            ' and the event overrides rely on.
            Return New M_NkyBukaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Tells the base which row type the table produces, consistent with NewRowFromBuilder.
            Return GetType(M_NkyBukaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base notification runs first. The typed event is raised only when a handler is
            ' attached, so no event argument is built when nobody listens.
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyBukaRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyBukaRowChanged(Me, New M_NkyBukaRowChangeEvent(CType(e.Row,M_NkyBukaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern for the changing notification: the base runs first, then the typed
            ' event when a handler exists.
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyBukaRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyBukaRowChanging(Me, New M_NkyBukaRowChangeEvent(CType(e.Row,M_NkyBukaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern for deletions already made; the row passed along is the deleted typed
            ' row.
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyBukaRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyBukaRowDeleted(Me, New M_NkyBukaRowChangeEvent(CType(e.Row,M_NkyBukaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same pattern for pending deletions, raised through the typed Deleting event.
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyBukaRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyBukaRowDeleting(Me, New M_NkyBukaRowChangeEvent(CType(e.Row,M_NkyBukaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyBukaRow(ByVal row As M_NkyBukaRow)
            ' Rows.Remove takes the row out of the collection instead of marking it deleted, so no
            ' pending deletion is kept for it.
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the complex type that the XML serializer uses for this table. It holds a lax
            ' sequence of XML Schema namespace elements followed by at least one diffgram element,
            ' plus fixed namespace and tableTypeName attributes.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh NkyBukaData supplies the namespace attribute value and the full dataset
            ' schema, so the schema registered for the table is the dataset's schema.
            Dim ds As NkyBukaData = New NkyBukaData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue makes the schema wildcard optional and
            ' effectively unbounded.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' The diffgram wildcard must occur at least once, and its content is processed laxly.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "M_NkyBukaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' Same duplicate check as GetTypedDataSetSchema: the dataset schema is added only when
            ' no byte-identical schema is already registered for its namespace.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when no matching schema was found, or when the namespace was absent; the
            ' dataset schema is registered before returning.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class M_NkyBukaRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning typed table, cached when the row is built; every property indexes the row through
        ''' its column accessors' ColumnName.
        ''' </summary>
        Private tableM_NkyBuka As M_NkyBukaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has bound the row to the table given by the builder, so
            ' Me.Table is already the typed table.
            Me.tableM_NkyBuka = CType(Me.Table,M_NkyBukaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                ' N-prefixed properties get and set the raw stored Object, which may be DBNull,
                ' with no conversion.
                Return Me(Me.tableM_NkyBuka.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                ' Typed access converts through NStr from the imported NullReplace module. The key
                ' columns have no Try block, since a row cannot be added with them null.
                Return NStr(Me(Me.tableM_NkyBuka.JimushoIDColumn.ColumnName))
            End Get
            Set
                ' Changing a key column on a row already in the table can collide with another
                ' row's four-part key.
                Me(Me.tableM_NkyBuka.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyBuka.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                ' NInt converts the stored value for this Integer key column.
                Return NInt(Me(Me.tableM_NkyBuka.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyBuka.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaID() As Object
            Get
                Return Me(Me.tableM_NkyBuka.BukaIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaID() As Integer
            Get
                ' NInt converts the stored value for this Integer key column, like NaibuID.
                Return NInt(Me(Me.tableM_NkyBuka.BukaIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyBuka.StartYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property StartYmd() As String
            Get
                ' NStr converts the stored value for this String key column, like JimushoID.
                Return NStr(Me(Me.tableM_NkyBuka.StartYmdColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyBuka.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyBuka.EndYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property EndYmd() As String
            Get
                Try 
                    ' Any InvalidCastException from the conversion is rethrown as
                    ' StrongTypingException, whose Japanese message says the EndYmd value in table
                    ' M_NkyBuka is DBNull. Calling IsEndYmdNull first avoids it.
                    Return NStr(Me(Me.tableM_NkyBuka.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaCode() As String
            Get
                Try 
                    ' Same wrapping as EndYmd: an InvalidCastException from the conversion is
                    ' rethrown as StrongTypingException naming BukaCode.
                    Return NStr(Me(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaName() As Object
            Get
                Return Me(Me.tableM_NkyBuka.BukaNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
    Public Property BukaName() As String
            Get
                Try 
                    ' Same wrapping as EndYmd, with the message naming BukaName.
                    Return NStr(Me(Me.tableM_NkyBuka.BukaNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'BukaName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKomonsakiBumonCode() As Object
            Get
                Return Me(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KomonsakiBumonCode() As String
            Get
                Try 
                    ' Same wrapping as EndYmd, with the message naming KomonsakiBumonCode.
                    Return NStr(Me(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'KomonsakiBumonCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZaiBumonNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZaiBumonNaibuID() As Integer
            Get
                Try 
                    ' Integer conversion through NInt; an InvalidCastException is rethrown as
                    ' StrongTypingException naming ZaiBumonNaibuID.
                    Return NInt(Me(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'ZaiBumonNaibuID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaBunrui() As Object
            Get
                Return Me(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaBunrui() As String
            Get
                Try 
                    ' Same wrapping as EndYmd, with the message naming BukaBunrui.
                    Return NStr(Me(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'BukaBunrui' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName) = value
            End Set
        End Property
        
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyBuka.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
    Public Property RowVersion() As Byte()
            Get
                Try 
                    ' Casts straight to Byte() without a NullReplace helper, so a DBNull value
                    ' raises InvalidCastException, which is rethrown as StrongTypingException.
                    ' Check IsRowVersionNull first.
                    Return CType(Me(Me.tableM_NkyBuka.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    ' Same wrapping as EndYmd, with the message naming LastUpdateUserID.
                    Return NStr(Me(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    ' Direct cast to Date: a DBNull value raises InvalidCastException, which is
                    ' reported as StrongTypingException naming LastUpdateTime.
                    Return CType(Me(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyBuka' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEndYmdNull() As Boolean
            ' The Is...Null helpers test the column for DBNull by name; they exist only for the
            ' nine nullable columns.
            Return Me.IsNull(Me.tableM_NkyBuka.EndYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEndYmdNull()
            ' The Set...Null helpers store Convert.DBNull, the value the matching Is...Null helper
            ' detects.
            Me(Me.tableM_NkyBuka.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaCodeNull() As Boolean
            ' Tests BukaCode for DBNull, the case in which its typed getter may throw.
            Return Me.IsNull(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaCodeNull()
            ' Stores DBNull in BukaCode, which is allowed because the column is nullable.
            Me(Me.tableM_NkyBuka.BukaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBuka.BukaNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaNameNull()
            Me(Me.tableM_NkyBuka.BukaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKomonsakiBumonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKomonsakiBumonCodeNull()
            Me(Me.tableM_NkyBuka.KomonsakiBumonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZaiBumonNaibuIDNull() As Boolean
            ' Tests ZaiBumonNaibuID for DBNull before the Integer getter is used.
            Return Me.IsNull(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZaiBumonNaibuIDNull()
            Me(Me.tableM_NkyBuka.ZaiBumonNaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaBunruiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaBunruiNull()
            Me(Me.tableM_NkyBuka.BukaBunruiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRowVersionNull() As Boolean
            ' Tests RowVersion for DBNull; the typed getter throws StrongTypingException in that
            ' case.
            Return Me.IsNull(Me.tableM_NkyBuka.RowVersionColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyBuka.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyBuka.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateTimeNull() As Boolean
            ' Tests LastUpdateTime for DBNull; the Date getter throws StrongTypingException in
            ' that case.
            Return Me.IsNull(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyBuka.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class M_NkyBukaRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row and action are captured in the constructor and exposed read-only; the table's
        ''' On* overrides pass the row already cast to M_NkyBukaRow.
        ''' </summary>
        Private eventRow As M_NkyBukaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As M_NkyBukaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            ' Stores the caller's row reference as given, so handlers see the live row in the
            ' table.
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As M_NkyBukaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

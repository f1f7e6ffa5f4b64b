'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyKyuyoCalcUchiwakeData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CNkyKyuyoCalcUchiwakeData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "CNkyKyuyoCalcUchiwakeData"
    
    Private tableC_NkyKyuyoCalcUchiwake As C_NkyKyuyoCalcUchiwakeDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("C_NkyKyuyoCalcUchiwake")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoCalcUchiwakeDataTable(ds.Tables("C_NkyKyuyoCalcUchiwake")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property C_NkyKyuyoCalcUchiwake() As C_NkyKyuyoCalcUchiwakeDataTable
        Get
            Return Me.tableC_NkyKyuyoCalcUchiwake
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
        Dim cln As CNkyKyuyoCalcUchiwakeData = CType(MyBase.Clone,CNkyKyuyoCalcUchiwakeData)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("C_NkyKyuyoCalcUchiwake")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoCalcUchiwakeDataTable(ds.Tables("C_NkyKyuyoCalcUchiwake")))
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableC_NkyKyuyoCalcUchiwake = CType(MyBase.Tables("C_NkyKyuyoCalcUchiwake"),C_NkyKyuyoCalcUchiwakeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_NkyKyuyoCalcUchiwake) Is Nothing) Then
                Me.tableC_NkyKyuyoCalcUchiwake.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NkyKyuyoCalcUchiwake = New C_NkyKyuyoCalcUchiwakeDataTable()
        MyBase.Tables.Add(Me.tableC_NkyKyuyoCalcUchiwake)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeC_NkyKyuyoCalcUchiwake() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As CNkyKyuyoCalcUchiwakeData = New CNkyKyuyoCalcUchiwakeData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub C_NkyKyuyoCalcUchiwakeRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyKyuyoCalcUchiwakeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class C_NkyKyuyoCalcUchiwakeDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyKyuyoCalcUchiwakeRow)
        
        Private columnTsuki As Global.System.Data.DataColumn
        
        Private columnKai As Global.System.Data.DataColumn
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnKoyouKbnID As Global.System.Data.DataColumn
        
        Private columnKoumokuKbn As Global.System.Data.DataColumn
        
        Private columnKoumokuID As Global.System.Data.DataColumn
        
        Private columnKoumokuSetteichi As Global.System.Data.DataColumn
        
        Private columnKazeiTaisho As Global.System.Data.DataColumn
        
        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "C_NkyKyuyoCalcUchiwake"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoumokuSetteichiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuSetteichi
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiTaisho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoumokuKeisanShikiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoumokuKeisanShiki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyKyuyoCalcUchiwakeRow
            Get
                Return CType(Me.Rows(index),C_NkyKyuyoCalcUchiwakeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoCalcUchiwakeRowChanging As C_NkyKyuyoCalcUchiwakeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoCalcUchiwakeRowChanged As C_NkyKyuyoCalcUchiwakeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoCalcUchiwakeRowDeleting As C_NkyKyuyoCalcUchiwakeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoCalcUchiwakeRowDeleted As C_NkyKyuyoCalcUchiwakeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddC_NkyKyuyoCalcUchiwakeRow(ByVal row As C_NkyKyuyoCalcUchiwakeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NkyKyuyoCalcUchiwakeRow(ByVal Tsuki As Integer, ByVal Kai As Integer, ByVal KanriID As Integer, ByVal KoyouKbnID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal KoumokuSetteichi As Decimal, ByVal KazeiTaisho As Decimal, ByVal KoumokuKeisanShiki As String) As C_NkyKyuyoCalcUchiwakeRow
            Dim rowC_NkyKyuyoCalcUchiwakeRow As C_NkyKyuyoCalcUchiwakeRow = CType(Me.NewRow,C_NkyKyuyoCalcUchiwakeRow)
            Dim columnValuesArray() As Object = New Object() {Tsuki, Kai, KanriID, KoyouKbnID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KazeiTaisho, KoumokuKeisanShiki}
            rowC_NkyKyuyoCalcUchiwakeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyKyuyoCalcUchiwakeRow)
            Return rowC_NkyKyuyoCalcUchiwakeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyKyuyoCalcUchiwakeDataTable = CType(MyBase.Clone,C_NkyKyuyoCalcUchiwakeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyKyuyoCalcUchiwakeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnKoumokuSetteichi = MyBase.Columns("KoumokuSetteichi")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnKoumokuKeisanShiki = MyBase.Columns("KoumokuKeisanShiki")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuKbn = New Global.System.Data.DataColumn("KoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New Global.System.Data.DataColumn("KoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnKoumokuSetteichi = New Global.System.Data.DataColumn("KoumokuSetteichi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuSetteichi)
            Me.columnKazeiTaisho = New Global.System.Data.DataColumn("KazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiTaisho)
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnTsuki.AllowDBNull = false
            Me.columnKai.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.columnKoyouKbnID.AllowDBNull = false
            Me.columnKoumokuID.DefaultValue = CType(0,Integer)
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NkyKyuyoCalcUchiwakeRow() As C_NkyKyuyoCalcUchiwakeRow
            Return CType(Me.NewRow,C_NkyKyuyoCalcUchiwakeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyKyuyoCalcUchiwakeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyKyuyoCalcUchiwakeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyKyuyoCalcUchiwakeRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoCalcUchiwakeRowChanged(Me, New C_NkyKyuyoCalcUchiwakeRowChangeEvent(CType(e.Row,C_NkyKyuyoCalcUchiwakeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyKyuyoCalcUchiwakeRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoCalcUchiwakeRowChanging(Me, New C_NkyKyuyoCalcUchiwakeRowChangeEvent(CType(e.Row,C_NkyKyuyoCalcUchiwakeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyKyuyoCalcUchiwakeRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoCalcUchiwakeRowDeleted(Me, New C_NkyKyuyoCalcUchiwakeRowChangeEvent(CType(e.Row,C_NkyKyuyoCalcUchiwakeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyKyuyoCalcUchiwakeRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoCalcUchiwakeRowDeleting(Me, New C_NkyKyuyoCalcUchiwakeRowChangeEvent(CType(e.Row,C_NkyKyuyoCalcUchiwakeRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NkyKyuyoCalcUchiwakeRow(ByVal row As C_NkyKyuyoCalcUchiwakeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyKyuyoCalcUchiwakeData = New CNkyKyuyoCalcUchiwakeData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "C_NkyKyuyoCalcUchiwakeDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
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
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class C_NkyKyuyoCalcUchiwakeRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NkyKyuyoCalcUchiwake As C_NkyKyuyoCalcUchiwakeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyKyuyoCalcUchiwake = CType(Me.Table,C_NkyKyuyoCalcUchiwakeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.TsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tsuki() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyKyuyoCalcUchiwake.TsukiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kai() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyKyuyoCalcUchiwake.KaiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyKyuyoCalcUchiwake.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KoyouKbnIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyouKbnID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyKyuyoCalcUchiwake.KoyouKbnIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoumokuKbn() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoCalcUchiwake' にある列 'KoumokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoumokuID() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoCalcUchiwake' にある列 'KoumokuID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoumokuSetteichi() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoumokuSetteichi() As Decimal
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoCalcUchiwake' にある列 'KoumokuSetteichi' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKazeiTaisho() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KazeiTaisho() As Decimal
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoCalcUchiwake' にある列 'KazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoumokuKeisanShiki() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoCalcUchiwake' にある列 'KoumokuKeisanShiki' の値" & _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoumokuKbnNull()
            Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoumokuIDNull()
            Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoumokuSetteichiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoumokuSetteichiNull()
            Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuSetteichiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKazeiTaishoNull()
            Me(Me.tableC_NkyKyuyoCalcUchiwake.KazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableC_NkyKyuyoCalcUchiwake.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class C_NkyKyuyoCalcUchiwakeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_NkyKyuyoCalcUchiwakeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As C_NkyKyuyoCalcUchiwakeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As C_NkyKyuyoCalcUchiwakeRow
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

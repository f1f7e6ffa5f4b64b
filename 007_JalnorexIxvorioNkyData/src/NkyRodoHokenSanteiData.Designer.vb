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
 Global.System.Xml.Serialization.XmlRootAttribute("NkyRodoHokenSanteiData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class NkyRodoHokenSanteiData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "NkyRodoHokenSanteiData"

    Private tableT_NkyRodoHokenSantei As T_NkyRodoHokenSanteiDataTable
    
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("T_NkyRodoHokenSantei")) Is Nothing) Then
                MyBase.Tables.Add(New T_NkyRodoHokenSanteiDataTable(ds.Tables("T_NkyRodoHokenSantei")))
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
    Public ReadOnly Property T_NkyRodoHokenSantei() As T_NkyRodoHokenSanteiDataTable
        Get
            Return Me.tableT_NkyRodoHokenSantei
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
        Dim cln As NkyRodoHokenSanteiData = CType(MyBase.Clone,NkyRodoHokenSanteiData)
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
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("T_NkyRodoHokenSantei")) Is Nothing) Then
                MyBase.Tables.Add(New T_NkyRodoHokenSanteiDataTable(ds.Tables("T_NkyRodoHokenSantei")))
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
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
        Me.tableT_NkyRodoHokenSantei = CType(MyBase.Tables("T_NkyRodoHokenSantei"),T_NkyRodoHokenSanteiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableT_NkyRodoHokenSantei) Is Nothing) Then
                Me.tableT_NkyRodoHokenSantei.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = NkyRodoHokenSanteiData.TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableT_NkyRodoHokenSantei = New T_NkyRodoHokenSanteiDataTable
        MyBase.Tables.Add(Me.tableT_NkyRodoHokenSantei)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeT_NkyRodoHokenSantei() As Boolean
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
        Dim ds As NkyRodoHokenSanteiData = New NkyRodoHokenSanteiData
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class T_NkyRodoHokenSanteiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyRodoHokenSanteiRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnMeisaiID As Global.System.Data.DataColumn
        
        Private columnTsukiBetsuUchiwake As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaSu As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaSuKbn As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaKingaku As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnJoyoRodoshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaSu As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaSuKbn As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaKingaku As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnYakuinRodoshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaSu As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaSuKbn As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaKingaku As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnRinjiRodoshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnRosaiHokenIppanRodoshaSu As Global.System.Data.DataColumn
        
        Private columnRosaiHokenIppanRodoshaKingaku As Global.System.Data.DataColumn
        
        Private columnHiHokenshaSu As Global.System.Data.DataColumn
        
        Private columnHiHokenshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnHiHokenshaSuKbn As Global.System.Data.DataColumn
        
        Private columnHiHokenshaKingaku As Global.System.Data.DataColumn
        
        Private columnHiHokenshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnHiHokenshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaSu As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaSuKbn As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaKingaku As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnYakuinHiHokenshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnKoyoHokenHiHokenshaSu As Global.System.Data.DataColumn
        
        Private columnKoyoHokenHiHokenshaKingaku As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaSu As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaSuUwagaki As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaSuKbn As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaKingaku As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaKingakuUwagaki As Global.System.Data.DataColumn
        
        Private columnKonenreiHiHokenshaKingakuKbn As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "T_NkyRodoHokenSantei"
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
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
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
        Public ReadOnly Property MeisaiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TsukiBetsuUchiwakeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiBetsuUchiwake
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JoyoRodoshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJoyoRodoshaKingakuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinRodoshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinRodoshaKingakuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RinjiRodoshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRinjiRodoshaKingakuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RosaiHokenIppanRodoshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRosaiHokenIppanRodoshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RosaiHokenIppanRodoshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRosaiHokenIppanRodoshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiHokenshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiHokenshaKingakuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinHiHokenshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinHiHokenshaKingakuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoyoHokenHiHokenshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoHokenHiHokenshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KoyoHokenHiHokenshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoHokenHiHokenshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaSuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaSuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaKingaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaKingakuUwagakiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaKingakuUwagaki
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KonenreiHiHokenshaKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKonenreiHiHokenshaKingakuKbn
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
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As T_NkyRodoHokenSanteiRow
            Get
                Return CType(Me.Rows(index),T_NkyRodoHokenSanteiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyRodoHokenSanteiRowChanging As T_NkyRodoHokenSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyRodoHokenSanteiRowChanged As T_NkyRodoHokenSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyRodoHokenSanteiRowDeleting As T_NkyRodoHokenSanteiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event T_NkyRodoHokenSanteiRowDeleted As T_NkyRodoHokenSanteiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddT_NkyRodoHokenSanteiRow(ByVal row As T_NkyRodoHokenSanteiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddT_NkyRodoHokenSanteiRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal MeisaiID As Integer,  _
                    ByVal TsukiBetsuUchiwake As String,  _
                    ByVal JoyoRodoshaSu As Integer,  _
                    ByVal JoyoRodoshaSuUwagaki As Integer,  _
                    ByVal JoyoRodoshaSuKbn As Boolean,  _
                    ByVal JoyoRodoshaKingaku As Decimal,  _
                    ByVal JoyoRodoshaKingakuUwagaki As Decimal,  _
                    ByVal JoyoRodoshaKingakuKbn As Boolean,  _
                    ByVal YakuinRodoshaSu As Integer,  _
                    ByVal YakuinRodoshaSuUwagaki As Integer,  _
                    ByVal YakuinRodoshaSuKbn As Boolean,  _
                    ByVal YakuinRodoshaKingaku As Decimal,  _
                    ByVal YakuinRodoshaKingakuUwagaki As Decimal,  _
                    ByVal YakuinRodoshaKingakuKbn As Boolean,  _
                    ByVal RinjiRodoshaSu As Integer,  _
                    ByVal RinjiRodoshaSuUwagaki As Integer,  _
                    ByVal RinjiRodoshaSuKbn As Boolean,  _
                    ByVal RinjiRodoshaKingaku As Decimal,  _
                    ByVal RinjiRodoshaKingakuUwagaki As Decimal,  _
                    ByVal RinjiRodoshaKingakuKbn As Boolean,  _
                    ByVal RosaiHokenIppanRodoshaSu As Integer,  _
                    ByVal RosaiHokenIppanRodoshaKingaku As Decimal,  _
                    ByVal HiHokenshaSu As Integer,  _
                    ByVal HiHokenshaSuUwagaki As Integer,  _
                    ByVal HiHokenshaSuKbn As Boolean,  _
                    ByVal HiHokenshaKingaku As Decimal,  _
                    ByVal HiHokenshaKingakuUwagaki As Decimal,  _
                    ByVal HiHokenshaKingakuKbn As Boolean,  _
                    ByVal YakuinHiHokenshaSu As Integer,  _
                    ByVal YakuinHiHokenshaSuUwagaki As Integer,  _
                    ByVal YakuinHiHokenshaSuKbn As Boolean,  _
                    ByVal YakuinHiHokenshaKingaku As Decimal,  _
                    ByVal YakuinHiHokenshaKingakuUwagaki As Decimal,  _
                    ByVal YakuinHiHokenshaKingakuKbn As Boolean,  _
                    ByVal KoyoHokenHiHokenshaSu As Integer,  _
                    ByVal KoyoHokenHiHokenshaKingaku As Decimal,  _
                    ByVal KonenreiHiHokenshaSu As Integer,  _
                    ByVal KonenreiHiHokenshaSuUwagaki As Integer,  _
                    ByVal KonenreiHiHokenshaSuKbn As Boolean,  _
                    ByVal KonenreiHiHokenshaKingaku As Decimal,  _
                    ByVal KonenreiHiHokenshaKingakuUwagaki As Decimal,  _
                    ByVal KonenreiHiHokenshaKingakuKbn As Boolean,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As T_NkyRodoHokenSanteiRow
            Dim rowT_NkyRodoHokenSanteiRow As T_NkyRodoHokenSanteiRow = CType(Me.NewRow,T_NkyRodoHokenSanteiRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, MeisaiID, TsukiBetsuUchiwake, JoyoRodoshaSu, JoyoRodoshaSuUwagaki, JoyoRodoshaSuKbn, JoyoRodoshaKingaku, JoyoRodoshaKingakuUwagaki, JoyoRodoshaKingakuKbn, YakuinRodoshaSu, YakuinRodoshaSuUwagaki, YakuinRodoshaSuKbn, YakuinRodoshaKingaku, YakuinRodoshaKingakuUwagaki, YakuinRodoshaKingakuKbn, RinjiRodoshaSu, RinjiRodoshaSuUwagaki, RinjiRodoshaSuKbn, RinjiRodoshaKingaku, RinjiRodoshaKingakuUwagaki, RinjiRodoshaKingakuKbn, RosaiHokenIppanRodoshaSu, RosaiHokenIppanRodoshaKingaku, HiHokenshaSu, HiHokenshaSuUwagaki, HiHokenshaSuKbn, HiHokenshaKingaku, HiHokenshaKingakuUwagaki, HiHokenshaKingakuKbn, YakuinHiHokenshaSu, YakuinHiHokenshaSuUwagaki, YakuinHiHokenshaSuKbn, YakuinHiHokenshaKingaku, YakuinHiHokenshaKingakuUwagaki, YakuinHiHokenshaKingakuKbn, KoyoHokenHiHokenshaSu, KoyoHokenHiHokenshaKingaku, KonenreiHiHokenshaSu, KonenreiHiHokenshaSuUwagaki, KonenreiHiHokenshaSuKbn, KonenreiHiHokenshaKingaku, KonenreiHiHokenshaKingakuUwagaki, KonenreiHiHokenshaKingakuKbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowT_NkyRodoHokenSanteiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowT_NkyRodoHokenSanteiRow)
            Return rowT_NkyRodoHokenSanteiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDMeisaiID(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal MeisaiID As Integer) As T_NkyRodoHokenSanteiRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, MeisaiID}),T_NkyRodoHokenSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyRodoHokenSanteiDataTable = CType(MyBase.Clone,T_NkyRodoHokenSanteiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyRodoHokenSanteiDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnMeisaiID = MyBase.Columns("MeisaiID")
            Me.columnTsukiBetsuUchiwake = MyBase.Columns("TsukiBetsuUchiwake")
            Me.columnJoyoRodoshaSu = MyBase.Columns("JoyoRodoshaSu")
            Me.columnJoyoRodoshaSuUwagaki = MyBase.Columns("JoyoRodoshaSuUwagaki")
            Me.columnJoyoRodoshaSuKbn = MyBase.Columns("JoyoRodoshaSuKbn")
            Me.columnJoyoRodoshaKingaku = MyBase.Columns("JoyoRodoshaKingaku")
            Me.columnJoyoRodoshaKingakuUwagaki = MyBase.Columns("JoyoRodoshaKingakuUwagaki")
            Me.columnJoyoRodoshaKingakuKbn = MyBase.Columns("JoyoRodoshaKingakuKbn")
            Me.columnYakuinRodoshaSu = MyBase.Columns("YakuinRodoshaSu")
            Me.columnYakuinRodoshaSuUwagaki = MyBase.Columns("YakuinRodoshaSuUwagaki")
            Me.columnYakuinRodoshaSuKbn = MyBase.Columns("YakuinRodoshaSuKbn")
            Me.columnYakuinRodoshaKingaku = MyBase.Columns("YakuinRodoshaKingaku")
            Me.columnYakuinRodoshaKingakuUwagaki = MyBase.Columns("YakuinRodoshaKingakuUwagaki")
            Me.columnYakuinRodoshaKingakuKbn = MyBase.Columns("YakuinRodoshaKingakuKbn")
            Me.columnRinjiRodoshaSu = MyBase.Columns("RinjiRodoshaSu")
            Me.columnRinjiRodoshaSuUwagaki = MyBase.Columns("RinjiRodoshaSuUwagaki")
            Me.columnRinjiRodoshaSuKbn = MyBase.Columns("RinjiRodoshaSuKbn")
            Me.columnRinjiRodoshaKingaku = MyBase.Columns("RinjiRodoshaKingaku")
            Me.columnRinjiRodoshaKingakuUwagaki = MyBase.Columns("RinjiRodoshaKingakuUwagaki")
            Me.columnRinjiRodoshaKingakuKbn = MyBase.Columns("RinjiRodoshaKingakuKbn")
            Me.columnRosaiHokenIppanRodoshaSu = MyBase.Columns("RosaiHokenIppanRodoshaSu")
            Me.columnRosaiHokenIppanRodoshaKingaku = MyBase.Columns("RosaiHokenIppanRodoshaKingaku")
            Me.columnHiHokenshaSu = MyBase.Columns("HiHokenshaSu")
            Me.columnHiHokenshaSuUwagaki = MyBase.Columns("HiHokenshaSuUwagaki")
            Me.columnHiHokenshaSuKbn = MyBase.Columns("HiHokenshaSuKbn")
            Me.columnHiHokenshaKingaku = MyBase.Columns("HiHokenshaKingaku")
            Me.columnHiHokenshaKingakuUwagaki = MyBase.Columns("HiHokenshaKingakuUwagaki")
            Me.columnHiHokenshaKingakuKbn = MyBase.Columns("HiHokenshaKingakuKbn")
            Me.columnYakuinHiHokenshaSu = MyBase.Columns("YakuinHiHokenshaSu")
            Me.columnYakuinHiHokenshaSuUwagaki = MyBase.Columns("YakuinHiHokenshaSuUwagaki")
            Me.columnYakuinHiHokenshaSuKbn = MyBase.Columns("YakuinHiHokenshaSuKbn")
            Me.columnYakuinHiHokenshaKingaku = MyBase.Columns("YakuinHiHokenshaKingaku")
            Me.columnYakuinHiHokenshaKingakuUwagaki = MyBase.Columns("YakuinHiHokenshaKingakuUwagaki")
            Me.columnYakuinHiHokenshaKingakuKbn = MyBase.Columns("YakuinHiHokenshaKingakuKbn")
            Me.columnKoyoHokenHiHokenshaSu = MyBase.Columns("KoyoHokenHiHokenshaSu")
            Me.columnKoyoHokenHiHokenshaKingaku = MyBase.Columns("KoyoHokenHiHokenshaKingaku")
            Me.columnKonenreiHiHokenshaSu = MyBase.Columns("KonenreiHiHokenshaSu")
            Me.columnKonenreiHiHokenshaSuUwagaki = MyBase.Columns("KonenreiHiHokenshaSuUwagaki")
            Me.columnKonenreiHiHokenshaSuKbn = MyBase.Columns("KonenreiHiHokenshaSuKbn")
            Me.columnKonenreiHiHokenshaKingaku = MyBase.Columns("KonenreiHiHokenshaKingaku")
            Me.columnKonenreiHiHokenshaKingakuUwagaki = MyBase.Columns("KonenreiHiHokenshaKingakuUwagaki")
            Me.columnKonenreiHiHokenshaKingakuKbn = MyBase.Columns("KonenreiHiHokenshaKingakuKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnMeisaiID = New Global.System.Data.DataColumn("MeisaiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiID)
            Me.columnTsukiBetsuUchiwake = New Global.System.Data.DataColumn("TsukiBetsuUchiwake", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiBetsuUchiwake)
            Me.columnJoyoRodoshaSu = New Global.System.Data.DataColumn("JoyoRodoshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaSu)
            Me.columnJoyoRodoshaSuUwagaki = New Global.System.Data.DataColumn("JoyoRodoshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaSuUwagaki)
            Me.columnJoyoRodoshaSuKbn = New Global.System.Data.DataColumn("JoyoRodoshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaSuKbn)
            Me.columnJoyoRodoshaKingaku = New Global.System.Data.DataColumn("JoyoRodoshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaKingaku)
            Me.columnJoyoRodoshaKingakuUwagaki = New Global.System.Data.DataColumn("JoyoRodoshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaKingakuUwagaki)
            Me.columnJoyoRodoshaKingakuKbn = New Global.System.Data.DataColumn("JoyoRodoshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJoyoRodoshaKingakuKbn)
            Me.columnYakuinRodoshaSu = New Global.System.Data.DataColumn("YakuinRodoshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaSu)
            Me.columnYakuinRodoshaSuUwagaki = New Global.System.Data.DataColumn("YakuinRodoshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaSuUwagaki)
            Me.columnYakuinRodoshaSuKbn = New Global.System.Data.DataColumn("YakuinRodoshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaSuKbn)
            Me.columnYakuinRodoshaKingaku = New Global.System.Data.DataColumn("YakuinRodoshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaKingaku)
            Me.columnYakuinRodoshaKingakuUwagaki = New Global.System.Data.DataColumn("YakuinRodoshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaKingakuUwagaki)
            Me.columnYakuinRodoshaKingakuKbn = New Global.System.Data.DataColumn("YakuinRodoshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinRodoshaKingakuKbn)
            Me.columnRinjiRodoshaSu = New Global.System.Data.DataColumn("RinjiRodoshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaSu)
            Me.columnRinjiRodoshaSuUwagaki = New Global.System.Data.DataColumn("RinjiRodoshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaSuUwagaki)
            Me.columnRinjiRodoshaSuKbn = New Global.System.Data.DataColumn("RinjiRodoshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaSuKbn)
            Me.columnRinjiRodoshaKingaku = New Global.System.Data.DataColumn("RinjiRodoshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaKingaku)
            Me.columnRinjiRodoshaKingakuUwagaki = New Global.System.Data.DataColumn("RinjiRodoshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaKingakuUwagaki)
            Me.columnRinjiRodoshaKingakuKbn = New Global.System.Data.DataColumn("RinjiRodoshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRinjiRodoshaKingakuKbn)
            Me.columnRosaiHokenIppanRodoshaSu = New Global.System.Data.DataColumn("RosaiHokenIppanRodoshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRosaiHokenIppanRodoshaSu)
            Me.columnRosaiHokenIppanRodoshaKingaku = New Global.System.Data.DataColumn("RosaiHokenIppanRodoshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRosaiHokenIppanRodoshaKingaku)
            Me.columnHiHokenshaSu = New Global.System.Data.DataColumn("HiHokenshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaSu)
            Me.columnHiHokenshaSuUwagaki = New Global.System.Data.DataColumn("HiHokenshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaSuUwagaki)
            Me.columnHiHokenshaSuKbn = New Global.System.Data.DataColumn("HiHokenshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaSuKbn)
            Me.columnHiHokenshaKingaku = New Global.System.Data.DataColumn("HiHokenshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaKingaku)
            Me.columnHiHokenshaKingakuUwagaki = New Global.System.Data.DataColumn("HiHokenshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaKingakuUwagaki)
            Me.columnHiHokenshaKingakuKbn = New Global.System.Data.DataColumn("HiHokenshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiHokenshaKingakuKbn)
            Me.columnYakuinHiHokenshaSu = New Global.System.Data.DataColumn("YakuinHiHokenshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaSu)
            Me.columnYakuinHiHokenshaSuUwagaki = New Global.System.Data.DataColumn("YakuinHiHokenshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaSuUwagaki)
            Me.columnYakuinHiHokenshaSuKbn = New Global.System.Data.DataColumn("YakuinHiHokenshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaSuKbn)
            Me.columnYakuinHiHokenshaKingaku = New Global.System.Data.DataColumn("YakuinHiHokenshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaKingaku)
            Me.columnYakuinHiHokenshaKingakuUwagaki = New Global.System.Data.DataColumn("YakuinHiHokenshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaKingakuUwagaki)
            Me.columnYakuinHiHokenshaKingakuKbn = New Global.System.Data.DataColumn("YakuinHiHokenshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinHiHokenshaKingakuKbn)
            Me.columnKoyoHokenHiHokenshaSu = New Global.System.Data.DataColumn("KoyoHokenHiHokenshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyoHokenHiHokenshaSu)
            Me.columnKoyoHokenHiHokenshaKingaku = New Global.System.Data.DataColumn("KoyoHokenHiHokenshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyoHokenHiHokenshaKingaku)
            Me.columnKonenreiHiHokenshaSu = New Global.System.Data.DataColumn("KonenreiHiHokenshaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaSu)
            Me.columnKonenreiHiHokenshaSuUwagaki = New Global.System.Data.DataColumn("KonenreiHiHokenshaSuUwagaki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaSuUwagaki)
            Me.columnKonenreiHiHokenshaSuKbn = New Global.System.Data.DataColumn("KonenreiHiHokenshaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaSuKbn)
            Me.columnKonenreiHiHokenshaKingaku = New Global.System.Data.DataColumn("KonenreiHiHokenshaKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaKingaku)
            Me.columnKonenreiHiHokenshaKingakuUwagaki = New Global.System.Data.DataColumn("KonenreiHiHokenshaKingakuUwagaki", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaKingakuUwagaki)
            Me.columnKonenreiHiHokenshaKingakuKbn = New Global.System.Data.DataColumn("KonenreiHiHokenshaKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKonenreiHiHokenshaKingakuKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnMeisaiID}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnMeisaiID.AllowDBNull = false
            Me.columnRowVersion.ReadOnly = true
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewT_NkyRodoHokenSanteiRow() As T_NkyRodoHokenSanteiRow
            Return CType(Me.NewRow,T_NkyRodoHokenSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyRodoHokenSanteiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyRodoHokenSanteiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.T_NkyRodoHokenSanteiRowChangedEvent) Is Nothing) Then
                RaiseEvent T_NkyRodoHokenSanteiRowChanged(Me, New T_NkyRodoHokenSanteiRowChangeEvent(CType(e.Row,T_NkyRodoHokenSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.T_NkyRodoHokenSanteiRowChangingEvent) Is Nothing) Then
                RaiseEvent T_NkyRodoHokenSanteiRowChanging(Me, New T_NkyRodoHokenSanteiRowChangeEvent(CType(e.Row,T_NkyRodoHokenSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.T_NkyRodoHokenSanteiRowDeletedEvent) Is Nothing) Then
                RaiseEvent T_NkyRodoHokenSanteiRowDeleted(Me, New T_NkyRodoHokenSanteiRowChangeEvent(CType(e.Row,T_NkyRodoHokenSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.T_NkyRodoHokenSanteiRowDeletingEvent) Is Nothing) Then
                RaiseEvent T_NkyRodoHokenSanteiRowDeleting(Me, New T_NkyRodoHokenSanteiRowChangeEvent(CType(e.Row,T_NkyRodoHokenSanteiRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveT_NkyRodoHokenSanteiRow(ByVal row As T_NkyRodoHokenSanteiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As NkyRodoHokenSanteiData = New NkyRodoHokenSanteiData
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "T_NkyRodoHokenSanteiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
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
    Partial Public Class T_NkyRodoHokenSanteiRow
        Inherits Global.System.Data.DataRow
        
        Private tableT_NkyRodoHokenSantei As T_NkyRodoHokenSanteiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableT_NkyRodoHokenSantei = CType(Me.Table,T_NkyRodoHokenSanteiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me(Me.tableT_NkyRodoHokenSantei.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMeisaiID() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.MeisaiIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MeisaiID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.MeisaiIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsukiBetsuUchiwake() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TsukiBetsuUchiwake() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'TsukiBetsuUchiwake' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaSuUwagaki' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaSuKbn' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaKingaku' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaKingakuUwagaki' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJoyoRodoshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JoyoRodoshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'JoyoRodoshaKingakuKbn' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaSu' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaSuUwagaki' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaSuKbn' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaKingaku' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaKingakuUwagaki' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinRodoshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinRodoshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinRodoshaKingakuKbn' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaSu' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaSuUwagaki' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaSuKbn' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaKingaku' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaKingakuUwagaki' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRinjiRodoshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RinjiRodoshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RinjiRodoshaKingakuKbn' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRosaiHokenIppanRodoshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RosaiHokenIppanRodoshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RosaiHokenIppanRodoshaSu' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRosaiHokenIppanRodoshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RosaiHokenIppanRodoshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RosaiHokenIppanRodoshaKingaku' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaSu' の値は DBNull です"& _ 
                            "。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaSuUwagaki' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaSuKbn' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaKingaku' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaKingakuUwagaki' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiHokenshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiHokenshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'HiHokenshaKingakuKbn' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaSu' の値は DBNu"& _ 
                            "ll です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaSuUwagaki' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaSuKbn' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaKingaku' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaKingakuUwagaki'"& _ 
                            " の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinHiHokenshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinHiHokenshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'YakuinHiHokenshaKingakuKbn' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyoHokenHiHokenshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyoHokenHiHokenshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KoyoHokenHiHokenshaSu' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoyoHokenHiHokenshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoyoHokenHiHokenshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KoyoHokenHiHokenshaKingaku' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaSu() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaSu() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaSu' の値は DB"& _ 
                            "Null です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaSuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaSuUwagaki() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaSuUwagaki' の値"& _ 
                            "は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaSuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaSuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaSuKbn' の値は "& _ 
                            "DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaKingaku() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaKingaku() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaKingaku' の値は"& _ 
                            " DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaKingakuUwagaki() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaKingakuUwagaki() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaKingakuUwagaki"& _ 
                            "' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKonenreiHiHokenshaKingakuKbn() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KonenreiHiHokenshaKingakuKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'KonenreiHiHokenshaKingakuKbn' の"& _ 
                            "値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'RowVersion' の値は DBNull です。"& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'LastUpdateUserID' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'T_NkyRodoHokenSantei' にある列 'LastUpdateTime' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTsukiBetsuUchiwakeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTsukiBetsuUchiwakeNull()
            Me(Me.tableT_NkyRodoHokenSantei.TsukiBetsuUchiwakeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsJoyoRodoshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetJoyoRodoshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.JoyoRodoshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinRodoshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinRodoshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinRodoshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRinjiRodoshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRinjiRodoshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.RinjiRodoshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRosaiHokenIppanRodoshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRosaiHokenIppanRodoshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRosaiHokenIppanRodoshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRosaiHokenIppanRodoshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.RosaiHokenIppanRodoshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiHokenshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiHokenshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.HiHokenshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinHiHokenshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinHiHokenshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.YakuinHiHokenshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoyoHokenHiHokenshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoyoHokenHiHokenshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoyoHokenHiHokenshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoyoHokenHiHokenshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.KoyoHokenHiHokenshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaSuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaSuNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaSuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaSuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaSuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaKingakuNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaKingakuNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaKingakuUwagakiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaKingakuUwagakiNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuUwagakiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKonenreiHiHokenshaKingakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKonenreiHiHokenshaKingakuKbnNull()
            Me(Me.tableT_NkyRodoHokenSantei.KonenreiHiHokenshaKingakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRowVersionNull()
            Me(Me.tableT_NkyRodoHokenSantei.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableT_NkyRodoHokenSantei.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableT_NkyRodoHokenSantei.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class T_NkyRodoHokenSanteiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As T_NkyRodoHokenSanteiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As T_NkyRodoHokenSanteiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As T_NkyRodoHokenSanteiRow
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
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub T_NkyRodoHokenSanteiRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyRodoHokenSanteiRowChangeEvent)
End Class

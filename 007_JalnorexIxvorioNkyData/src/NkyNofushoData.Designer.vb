Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyNofushoData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class NkyNofushoData
    Inherits Global.System.Data.DataSet
    
    Private tableM_NkyNofusho As M_NkyNofushoDataTable
    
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
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            If (Not (ds.Tables("M_NkyNofusho")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyNofushoDataTable(ds.Tables("M_NkyNofusho")))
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
            Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            schemaReader.XmlResolver = Nothing
            Me.ReadXmlSchema(schemaReader)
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
    Public ReadOnly Property M_NkyNofusho() As M_NkyNofushoDataTable
        Get
            Return Me.tableM_NkyNofusho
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
        Dim cln As NkyNofushoData = CType(MyBase.Clone,NkyNofushoData)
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
            If (Not (ds.Tables("M_NkyNofusho")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyNofushoDataTable(ds.Tables("M_NkyNofusho")))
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
        Me.tableM_NkyNofusho = CType(MyBase.Tables("M_NkyNofusho"),M_NkyNofushoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableM_NkyNofusho) Is Nothing) Then
                Me.tableM_NkyNofusho.InitVars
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
        Me.tableM_NkyNofusho = New M_NkyNofushoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyNofusho)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeM_NkyNofusho() As Boolean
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
        Dim ds As NkyNofushoData = New NkyNofushoData()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class M_NkyNofushoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyNofushoRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnKyuyoShoyoKbn As Global.System.Data.DataColumn
        
        Private columnMonthIndex As Global.System.Data.DataColumn
        
        Private columnKikanFrom As Global.System.Data.DataColumn
        
        Private columnKikanTo As Global.System.Data.DataColumn
        
        Private columnNofuMokutekiYear As Global.System.Data.DataColumn
        
        Private columnNofuMokutekiFrom As Global.System.Data.DataColumn
        
        Private columnNofuMokutekiTo As Global.System.Data.DataColumn
        
        Private columnNendo As Global.System.Data.DataColumn
        
        Private columnNendoKbn As Global.System.Data.DataColumn
        
        Private columnKyuyoDateFrom As Global.System.Data.DataColumn
        
        Private columnKyuyoDateTo As Global.System.Data.DataColumn
        
        Private columnKyuyoJinin As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu As Global.System.Data.DataColumn
        
        Private columnKyuyoZei As Global.System.Data.DataColumn
        
        Private columnShoyoDateFrom As Global.System.Data.DataColumn
        
        Private columnShoyoDateTo As Global.System.Data.DataColumn
        
        Private columnShoyoJinin As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu As Global.System.Data.DataColumn
        
        Private columnShoyoZei As Global.System.Data.DataColumn
        
        Private columnHiyatoiJinin As Global.System.Data.DataColumn
        
        Private columnHiyatoiShikyu As Global.System.Data.DataColumn
        
        Private columnHiyatoiZei As Global.System.Data.DataColumn
        
        Private columnTaishokuDateFrom As Global.System.Data.DataColumn
        
        Private columnTaishokuDateTo As Global.System.Data.DataColumn
        
        Private columnTaishokuJinin As Global.System.Data.DataColumn
        
        Private columnTaishokuShikyu As Global.System.Data.DataColumn
        
        Private columnTaishokuZei As Global.System.Data.DataColumn
        
        Private columnZeiriDateFrom As Global.System.Data.DataColumn
        
        Private columnZeiriDateTo As Global.System.Data.DataColumn
        
        Private columnZeiriJinin As Global.System.Data.DataColumn
        
        Private columnZeiriShikyu As Global.System.Data.DataColumn
        
        Private columnZeiriZei As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoDateFrom As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoDateTo As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoKakuteiDate As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoJinin As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoShikyu As Global.System.Data.DataColumn
        
        Private columnYakuinShoyoZei As Global.System.Data.DataColumn
        
        Private columnChoseiFusokuZei As Global.System.Data.DataColumn
        
        Private columnChoseiChokaZei As Global.System.Data.DataColumn
        
        Private columnHonzei As Global.System.Data.DataColumn
        
        Private columnEntaizei As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        Private columnTekiyo As Global.System.Data.DataColumn
        
        Private columnZeimushoShoriNumber As Global.System.Data.DataColumn
        
        Private columnYoshiSofuYohiKbn As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "M_NkyNofusho"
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
        Public ReadOnly Property KyuyoShoyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShoyoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MonthIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonthIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KikanFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikanFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KikanToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKikanTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NofuMokutekiYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofuMokutekiYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NofuMokutekiFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofuMokutekiFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NofuMokutekiToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofuMokutekiTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NendoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNendo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NendoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNendoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KyuyoDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoDateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KyuyoDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoDateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KyuyoJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KyuyoShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KyuyoZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoDateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoDateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiyatoiJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiyatoiJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiyatoiShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiyatoiShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HiyatoiZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiyatoiZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuDateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuDateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeiriDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeiriDateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeiriDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeiriDateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeiriJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeiriJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeiriShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeiriShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeiriZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeiriZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoDateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoDateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoKakuteiDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoKakuteiDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoJininColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoJinin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoShikyu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakuinShoyoZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakuinShoyoZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChoseiFusokuZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChoseiFusokuZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChoseiChokaZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChoseiChokaZei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HonzeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonzei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EntaizeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEntaizei
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TekiyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeimushoShoriNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeimushoShoriNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YoshiSofuYohiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYoshiSofuYohiKbn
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyNofushoRow
            Get
                Return CType(Me.Rows(index),M_NkyNofushoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyNofushoRowChanging As M_NkyNofushoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyNofushoRowChanged As M_NkyNofushoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyNofushoRowDeleting As M_NkyNofushoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyNofushoRowDeleted As M_NkyNofushoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_NkyNofushoRow(ByVal row As M_NkyNofushoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_NkyNofushoRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal KyuyoShoyoKbn As String,  _
                    ByVal MonthIndex As Integer,  _
                    ByVal KikanFrom As Integer,  _
                    ByVal KikanTo As Integer,  _
                    ByVal NofuMokutekiYear As Integer,  _
                    ByVal NofuMokutekiFrom As Integer,  _
                    ByVal NofuMokutekiTo As Integer,  _
                    ByVal Nendo As Integer,  _
                    ByVal NendoKbn As Boolean,  _
                    ByVal KyuyoDateFrom As Date,  _
                    ByVal KyuyoDateTo As Date,  _
                    ByVal KyuyoJinin As Integer,  _
                    ByVal KyuyoShikyu As Decimal,  _
                    ByVal KyuyoZei As Decimal,  _
                    ByVal ShoyoDateFrom As Date,  _
                    ByVal ShoyoDateTo As Date,  _
                    ByVal ShoyoJinin As Integer,  _
                    ByVal ShoyoShikyu As Decimal,  _
                    ByVal ShoyoZei As Decimal,  _
                    ByVal HiyatoiJinin As Integer,  _
                    ByVal HiyatoiShikyu As Decimal,  _
                    ByVal HiyatoiZei As Decimal,  _
                    ByVal TaishokuDateFrom As Date,  _
                    ByVal TaishokuDateTo As Date,  _
                    ByVal TaishokuJinin As Integer,  _
                    ByVal TaishokuShikyu As Decimal,  _
                    ByVal TaishokuZei As Decimal,  _
                    ByVal ZeiriDateFrom As Date,  _
                    ByVal ZeiriDateTo As Date,  _
                    ByVal ZeiriJinin As Integer,  _
                    ByVal ZeiriShikyu As Decimal,  _
                    ByVal ZeiriZei As Decimal,  _
                    ByVal YakuinShoyoDateFrom As Date,  _
                    ByVal YakuinShoyoDateTo As Date,  _
                    ByVal YakuinShoyoKakuteiDate As Date,  _
                    ByVal YakuinShoyoJinin As Integer,  _
                    ByVal YakuinShoyoShikyu As Decimal,  _
                    ByVal YakuinShoyoZei As Decimal,  _
                    ByVal ChoseiFusokuZei As Decimal,  _
                    ByVal ChoseiChokaZei As Decimal,  _
                    ByVal Honzei As Decimal,  _
                    ByVal Entaizei As Decimal,  _
                    ByVal Total As Decimal,  _
                    ByVal Tekiyo As String,  _
                    ByVal ZeimushoShoriNumber As Integer,  _
                    ByVal YoshiSofuYohiKbn As String,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As M_NkyNofushoRow
            Dim rowM_NkyNofushoRow As M_NkyNofushoRow = CType(Me.NewRow,M_NkyNofushoRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KyuyoShoyoKbn, MonthIndex, KikanFrom, KikanTo, NofuMokutekiYear, NofuMokutekiFrom, NofuMokutekiTo, Nendo, NendoKbn, KyuyoDateFrom, KyuyoDateTo, KyuyoJinin, KyuyoShikyu, KyuyoZei, ShoyoDateFrom, ShoyoDateTo, ShoyoJinin, ShoyoShikyu, ShoyoZei, HiyatoiJinin, HiyatoiShikyu, HiyatoiZei, TaishokuDateFrom, TaishokuDateTo, TaishokuJinin, TaishokuShikyu, TaishokuZei, ZeiriDateFrom, ZeiriDateTo, ZeiriJinin, ZeiriShikyu, ZeiriZei, YakuinShoyoDateFrom, YakuinShoyoDateTo, YakuinShoyoKakuteiDate, YakuinShoyoJinin, YakuinShoyoShikyu, YakuinShoyoZei, ChoseiFusokuZei, ChoseiChokaZei, Honzei, Entaizei, Total, Tekiyo, ZeimushoShoriNumber, YoshiSofuYohiKbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyNofushoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyNofushoRow)
            Return rowM_NkyNofushoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDKyuyoShoyoKbnMonthIndex(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KyuyoShoyoKbn As String, ByVal MonthIndex As Integer) As M_NkyNofushoRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KyuyoShoyoKbn, MonthIndex}),M_NkyNofushoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyNofushoDataTable = CType(MyBase.Clone,M_NkyNofushoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyNofushoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKyuyoShoyoKbn = MyBase.Columns("KyuyoShoyoKbn")
            Me.columnMonthIndex = MyBase.Columns("MonthIndex")
            Me.columnKikanFrom = MyBase.Columns("KikanFrom")
            Me.columnKikanTo = MyBase.Columns("KikanTo")
            Me.columnNofuMokutekiYear = MyBase.Columns("NofuMokutekiYear")
            Me.columnNofuMokutekiFrom = MyBase.Columns("NofuMokutekiFrom")
            Me.columnNofuMokutekiTo = MyBase.Columns("NofuMokutekiTo")
            Me.columnNendo = MyBase.Columns("Nendo")
            Me.columnNendoKbn = MyBase.Columns("NendoKbn")
            Me.columnKyuyoDateFrom = MyBase.Columns("KyuyoDateFrom")
            Me.columnKyuyoDateTo = MyBase.Columns("KyuyoDateTo")
            Me.columnKyuyoJinin = MyBase.Columns("KyuyoJinin")
            Me.columnKyuyoShikyu = MyBase.Columns("KyuyoShikyu")
            Me.columnKyuyoZei = MyBase.Columns("KyuyoZei")
            Me.columnShoyoDateFrom = MyBase.Columns("ShoyoDateFrom")
            Me.columnShoyoDateTo = MyBase.Columns("ShoyoDateTo")
            Me.columnShoyoJinin = MyBase.Columns("ShoyoJinin")
            Me.columnShoyoShikyu = MyBase.Columns("ShoyoShikyu")
            Me.columnShoyoZei = MyBase.Columns("ShoyoZei")
            Me.columnHiyatoiJinin = MyBase.Columns("HiyatoiJinin")
            Me.columnHiyatoiShikyu = MyBase.Columns("HiyatoiShikyu")
            Me.columnHiyatoiZei = MyBase.Columns("HiyatoiZei")
            Me.columnTaishokuDateFrom = MyBase.Columns("TaishokuDateFrom")
            Me.columnTaishokuDateTo = MyBase.Columns("TaishokuDateTo")
            Me.columnTaishokuJinin = MyBase.Columns("TaishokuJinin")
            Me.columnTaishokuShikyu = MyBase.Columns("TaishokuShikyu")
            Me.columnTaishokuZei = MyBase.Columns("TaishokuZei")
            Me.columnZeiriDateFrom = MyBase.Columns("ZeiriDateFrom")
            Me.columnZeiriDateTo = MyBase.Columns("ZeiriDateTo")
            Me.columnZeiriJinin = MyBase.Columns("ZeiriJinin")
            Me.columnZeiriShikyu = MyBase.Columns("ZeiriShikyu")
            Me.columnZeiriZei = MyBase.Columns("ZeiriZei")
            Me.columnYakuinShoyoDateFrom = MyBase.Columns("YakuinShoyoDateFrom")
            Me.columnYakuinShoyoDateTo = MyBase.Columns("YakuinShoyoDateTo")
            Me.columnYakuinShoyoKakuteiDate = MyBase.Columns("YakuinShoyoKakuteiDate")
            Me.columnYakuinShoyoJinin = MyBase.Columns("YakuinShoyoJinin")
            Me.columnYakuinShoyoShikyu = MyBase.Columns("YakuinShoyoShikyu")
            Me.columnYakuinShoyoZei = MyBase.Columns("YakuinShoyoZei")
            Me.columnChoseiFusokuZei = MyBase.Columns("ChoseiFusokuZei")
            Me.columnChoseiChokaZei = MyBase.Columns("ChoseiChokaZei")
            Me.columnHonzei = MyBase.Columns("Honzei")
            Me.columnEntaizei = MyBase.Columns("Entaizei")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnTekiyo = MyBase.Columns("Tekiyo")
            Me.columnZeimushoShoriNumber = MyBase.Columns("ZeimushoShoriNumber")
            Me.columnYoshiSofuYohiKbn = MyBase.Columns("YoshiSofuYohiKbn")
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
            Me.columnKyuyoShoyoKbn = New Global.System.Data.DataColumn("KyuyoShoyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShoyoKbn)
            Me.columnMonthIndex = New Global.System.Data.DataColumn("MonthIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMonthIndex)
            Me.columnKikanFrom = New Global.System.Data.DataColumn("KikanFrom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikanFrom)
            Me.columnKikanTo = New Global.System.Data.DataColumn("KikanTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKikanTo)
            Me.columnNofuMokutekiYear = New Global.System.Data.DataColumn("NofuMokutekiYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNofuMokutekiYear)
            Me.columnNofuMokutekiFrom = New Global.System.Data.DataColumn("NofuMokutekiFrom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNofuMokutekiFrom)
            Me.columnNofuMokutekiTo = New Global.System.Data.DataColumn("NofuMokutekiTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNofuMokutekiTo)
            Me.columnNendo = New Global.System.Data.DataColumn("Nendo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNendo)
            Me.columnNendoKbn = New Global.System.Data.DataColumn("NendoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNendoKbn)
            Me.columnKyuyoDateFrom = New Global.System.Data.DataColumn("KyuyoDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoDateFrom)
            Me.columnKyuyoDateTo = New Global.System.Data.DataColumn("KyuyoDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoDateTo)
            Me.columnKyuyoJinin = New Global.System.Data.DataColumn("KyuyoJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoJinin)
            Me.columnKyuyoShikyu = New Global.System.Data.DataColumn("KyuyoShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoShikyu)
            Me.columnKyuyoZei = New Global.System.Data.DataColumn("KyuyoZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoZei)
            Me.columnShoyoDateFrom = New Global.System.Data.DataColumn("ShoyoDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoDateFrom)
            Me.columnShoyoDateTo = New Global.System.Data.DataColumn("ShoyoDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoDateTo)
            Me.columnShoyoJinin = New Global.System.Data.DataColumn("ShoyoJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoJinin)
            Me.columnShoyoShikyu = New Global.System.Data.DataColumn("ShoyoShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoShikyu)
            Me.columnShoyoZei = New Global.System.Data.DataColumn("ShoyoZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoZei)
            Me.columnHiyatoiJinin = New Global.System.Data.DataColumn("HiyatoiJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiyatoiJinin)
            Me.columnHiyatoiShikyu = New Global.System.Data.DataColumn("HiyatoiShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiyatoiShikyu)
            Me.columnHiyatoiZei = New Global.System.Data.DataColumn("HiyatoiZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiyatoiZei)
            Me.columnTaishokuDateFrom = New Global.System.Data.DataColumn("TaishokuDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuDateFrom)
            Me.columnTaishokuDateTo = New Global.System.Data.DataColumn("TaishokuDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuDateTo)
            Me.columnTaishokuJinin = New Global.System.Data.DataColumn("TaishokuJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuJinin)
            Me.columnTaishokuShikyu = New Global.System.Data.DataColumn("TaishokuShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuShikyu)
            Me.columnTaishokuZei = New Global.System.Data.DataColumn("TaishokuZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuZei)
            Me.columnZeiriDateFrom = New Global.System.Data.DataColumn("ZeiriDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeiriDateFrom)
            Me.columnZeiriDateTo = New Global.System.Data.DataColumn("ZeiriDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeiriDateTo)
            Me.columnZeiriJinin = New Global.System.Data.DataColumn("ZeiriJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeiriJinin)
            Me.columnZeiriShikyu = New Global.System.Data.DataColumn("ZeiriShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeiriShikyu)
            Me.columnZeiriZei = New Global.System.Data.DataColumn("ZeiriZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeiriZei)
            Me.columnYakuinShoyoDateFrom = New Global.System.Data.DataColumn("YakuinShoyoDateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoDateFrom)
            Me.columnYakuinShoyoDateTo = New Global.System.Data.DataColumn("YakuinShoyoDateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoDateTo)
            Me.columnYakuinShoyoKakuteiDate = New Global.System.Data.DataColumn("YakuinShoyoKakuteiDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoKakuteiDate)
            Me.columnYakuinShoyoJinin = New Global.System.Data.DataColumn("YakuinShoyoJinin", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoJinin)
            Me.columnYakuinShoyoShikyu = New Global.System.Data.DataColumn("YakuinShoyoShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoShikyu)
            Me.columnYakuinShoyoZei = New Global.System.Data.DataColumn("YakuinShoyoZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakuinShoyoZei)
            Me.columnChoseiFusokuZei = New Global.System.Data.DataColumn("ChoseiFusokuZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChoseiFusokuZei)
            Me.columnChoseiChokaZei = New Global.System.Data.DataColumn("ChoseiChokaZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChoseiChokaZei)
            Me.columnHonzei = New Global.System.Data.DataColumn("Honzei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonzei)
            Me.columnEntaizei = New Global.System.Data.DataColumn("Entaizei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEntaizei)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnTekiyo = New Global.System.Data.DataColumn("Tekiyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyo)
            Me.columnZeimushoShoriNumber = New Global.System.Data.DataColumn("ZeimushoShoriNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeimushoShoriNumber)
            Me.columnYoshiSofuYohiKbn = New Global.System.Data.DataColumn("YoshiSofuYohiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYoshiSofuYohiKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKyuyoShoyoKbn, Me.columnMonthIndex}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnKyuyoShoyoKbn.AllowDBNull = false
            Me.columnMonthIndex.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewM_NkyNofushoRow() As M_NkyNofushoRow
            Return CType(Me.NewRow,M_NkyNofushoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyNofushoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyNofushoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyNofushoRowChanged(Me, New M_NkyNofushoRowChangeEvent(CType(e.Row,M_NkyNofushoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyNofushoRowChanging(Me, New M_NkyNofushoRowChangeEvent(CType(e.Row,M_NkyNofushoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyNofushoRowDeleted(Me, New M_NkyNofushoRowChangeEvent(CType(e.Row,M_NkyNofushoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyNofushoRowDeleting(Me, New M_NkyNofushoRowChangeEvent(CType(e.Row,M_NkyNofushoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyNofushoRow(ByVal row As M_NkyNofushoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyNofushoData = New NkyNofushoData()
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
            attribute2.FixedValue = "M_NkyNofushoDataTable"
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
    Partial Public Class M_NkyNofushoRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_NkyNofusho As M_NkyNofushoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyNofusho = CType(Me.Table,M_NkyNofushoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyNofusho.JimushoIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyNofusho.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.NaibuIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShoyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoShoyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShoyoKbn() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyNofusho.KyuyoShoyoKbnColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoShoyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMonthIndex() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.MonthIndexColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.MonthIndexColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MonthIndex() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.MonthIndexColumn.ColumnName))
            End Get
            Set
                Me(Me.tableM_NkyNofusho.MonthIndexColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKikanFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KikanFrom() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KikanFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKikanTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KikanToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KikanToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KikanTo() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.KikanToColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KikanTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KikanToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofuMokutekiYear() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofuMokutekiYear() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'NofuMokutekiYear' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofuMokutekiFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofuMokutekiFrom() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'NofuMokutekiFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNofuMokutekiTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NofuMokutekiTo() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'NofuMokutekiTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNendo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NendoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NendoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Nendo() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.NendoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'Nendo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NendoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNendoKbn() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NendoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'NendoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KyuyoDateFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoDateTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KyuyoDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KyuyoJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KyuyoShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKyuyoZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KyuyoZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'KyuyoZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ShoyoDateFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoDateTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ShoyoDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ShoyoJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ShoyoShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ShoyoZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiyatoiJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiyatoiJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'HiyatoiJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiyatoiShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiyatoiShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'HiyatoiShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHiyatoiZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HiyatoiZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'HiyatoiZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'TaishokuDateFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuDateTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'TaishokuDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'TaishokuJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'TaishokuShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'TaishokuZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeiriDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeiriDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeiriDateFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeiriDateTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeiriDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeiriDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeiriJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeiriJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeiriJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeiriShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeiriShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeiriShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeiriZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeiriZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeiriZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoDateFrom() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoDateFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoDateFrom' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoDateTo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoDateTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoDateTo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoKakuteiDate() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoKakuteiDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoKakuteiDate' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoJinin() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoJinin() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoJinin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoShikyu() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoShikyu() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoShikyu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakuinShoyoZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YakuinShoyoZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YakuinShoyoZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChoseiFusokuZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChoseiFusokuZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ChoseiFusokuZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChoseiChokaZei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChoseiChokaZei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ChoseiChokaZei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHonzei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Honzei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'Honzei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEntaizei() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Entaizei() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'Entaizei' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTotal() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TotalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TotalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Total() As Decimal
            Get
                Try 
                    Return NullReplace.NDec(Me(Me.tableM_NkyNofusho.TotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'Total' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TotalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTekiyo() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tekiyo() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'Tekiyo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeimushoShoriNumber() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeimushoShoriNumber() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'ZeimushoShoriNumber' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYoshiSofuYohiKbn() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property YoshiSofuYohiKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'YoshiSofuYohiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NullReplace.NStr(Me(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyNofusho' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKikanFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKikanFromNull()
            Me(Me.tableM_NkyNofusho.KikanFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKikanToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KikanToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKikanToNull()
            Me(Me.tableM_NkyNofusho.KikanToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNofuMokutekiYearNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNofuMokutekiYearNull()
            Me(Me.tableM_NkyNofusho.NofuMokutekiYearColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNofuMokutekiFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNofuMokutekiFromNull()
            Me(Me.tableM_NkyNofusho.NofuMokutekiFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNofuMokutekiToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNofuMokutekiToNull()
            Me(Me.tableM_NkyNofusho.NofuMokutekiToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNendoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.NendoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNendoNull()
            Me(Me.tableM_NkyNofusho.NendoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNendoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNendoKbnNull()
            Me(Me.tableM_NkyNofusho.NendoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoDateFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoDateFromNull()
            Me(Me.tableM_NkyNofusho.KyuyoDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoDateToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoDateToNull()
            Me(Me.tableM_NkyNofusho.KyuyoDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoJininNull()
            Me(Me.tableM_NkyNofusho.KyuyoJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoShikyuNull()
            Me(Me.tableM_NkyNofusho.KyuyoShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKyuyoZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKyuyoZeiNull()
            Me(Me.tableM_NkyNofusho.KyuyoZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoDateFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoDateFromNull()
            Me(Me.tableM_NkyNofusho.ShoyoDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoDateToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoDateToNull()
            Me(Me.tableM_NkyNofusho.ShoyoDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoJininNull()
            Me(Me.tableM_NkyNofusho.ShoyoJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoShikyuNull()
            Me(Me.tableM_NkyNofusho.ShoyoShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoZeiNull()
            Me(Me.tableM_NkyNofusho.ShoyoZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiyatoiJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiyatoiJininNull()
            Me(Me.tableM_NkyNofusho.HiyatoiJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiyatoiShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiyatoiShikyuNull()
            Me(Me.tableM_NkyNofusho.HiyatoiShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHiyatoiZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHiyatoiZeiNull()
            Me(Me.tableM_NkyNofusho.HiyatoiZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuDateFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuDateFromNull()
            Me(Me.tableM_NkyNofusho.TaishokuDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuDateToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuDateToNull()
            Me(Me.tableM_NkyNofusho.TaishokuDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuJininNull()
            Me(Me.tableM_NkyNofusho.TaishokuJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuShikyuNull()
            Me(Me.tableM_NkyNofusho.TaishokuShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuZeiNull()
            Me(Me.tableM_NkyNofusho.TaishokuZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeiriDateFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeiriDateFromNull()
            Me(Me.tableM_NkyNofusho.ZeiriDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeiriDateToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeiriDateToNull()
            Me(Me.tableM_NkyNofusho.ZeiriDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeiriJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeiriJininNull()
            Me(Me.tableM_NkyNofusho.ZeiriJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeiriShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeiriShikyuNull()
            Me(Me.tableM_NkyNofusho.ZeiriShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeiriZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeiriZeiNull()
            Me(Me.tableM_NkyNofusho.ZeiriZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoDateFromNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoDateFromNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoDateToNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoDateToNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoKakuteiDateNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoKakuteiDateNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoKakuteiDateColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoJininNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoJininNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoJininColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoShikyuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoShikyuNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoShikyuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakuinShoyoZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakuinShoyoZeiNull()
            Me(Me.tableM_NkyNofusho.YakuinShoyoZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChoseiFusokuZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChoseiFusokuZeiNull()
            Me(Me.tableM_NkyNofusho.ChoseiFusokuZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChoseiChokaZeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChoseiChokaZeiNull()
            Me(Me.tableM_NkyNofusho.ChoseiChokaZeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHonzeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHonzeiNull()
            Me(Me.tableM_NkyNofusho.HonzeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEntaizeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEntaizeiNull()
            Me(Me.tableM_NkyNofusho.EntaizeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TotalColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTotalNull()
            Me(Me.tableM_NkyNofusho.TotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTekiyoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTekiyoNull()
            Me(Me.tableM_NkyNofusho.TekiyoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeimushoShoriNumberNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeimushoShoriNumberNull()
            Me(Me.tableM_NkyNofusho.ZeimushoShoriNumberColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYoshiSofuYohiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYoshiSofuYohiKbnNull()
            Me(Me.tableM_NkyNofusho.YoshiSofuYohiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyNofusho.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyNofusho.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyNofusho.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class M_NkyNofushoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As M_NkyNofushoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As M_NkyNofushoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As M_NkyNofushoRow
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
    Public Delegate Sub M_NkyNofushoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyNofushoRowChangeEvent)
End Class

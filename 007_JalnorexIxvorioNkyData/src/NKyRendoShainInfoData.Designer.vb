'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NKyRendoShainInfoData"),  _
 Global.System.ComponentModel.Design.HelpKeyword("vs.data.DataSet")>  _
Public Class NKyRendoShainInfoData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "NKyRendoShainInfoData"
    
    Private tableC_NKyRendoShainInfo As C_NKyRendoShainInfoDataTable
    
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
            If (Not (ds.Tables("C_NKyRendoShainInfo")) Is Nothing) Then
                MyBase.Tables.Add(New C_NKyRendoShainInfoDataTable(ds.Tables("C_NKyRendoShainInfo")))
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
    Public ReadOnly Property C_NKyRendoShainInfo() As C_NKyRendoShainInfoDataTable
        Get
            Return Me.tableC_NKyRendoShainInfo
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
        Dim cln As NKyRendoShainInfoData = CType(MyBase.Clone,NKyRendoShainInfoData)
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
            If (Not (ds.Tables("C_NKyRendoShainInfo")) Is Nothing) Then
                MyBase.Tables.Add(New C_NKyRendoShainInfoDataTable(ds.Tables("C_NKyRendoShainInfo")))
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
        Me.tableC_NKyRendoShainInfo = CType(MyBase.Tables("C_NKyRendoShainInfo"),C_NKyRendoShainInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_NKyRendoShainInfo) Is Nothing) Then
                Me.tableC_NKyRendoShainInfo.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = NKyRendoShainInfoData.TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NKyRendoShainInfo = New C_NKyRendoShainInfoDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoShainInfo)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeC_NKyRendoShainInfo() As Boolean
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
        Dim ds As NKyRendoShainInfoData = New NKyRendoShainInfoData()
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
    Public Delegate Sub C_NKyRendoShainInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoShainInfoRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class C_NKyRendoShainInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoShainInfoRow)
        
        Private columnBukaCode As Global.System.Data.DataColumn
        
        Private columnShainCode As Global.System.Data.DataColumn
        
        Private columnShainName As Global.System.Data.DataColumn
        
        Private columnShainNameFurigana As Global.System.Data.DataColumn
        
        Private columnSeibetsu As Global.System.Data.DataColumn
        
        Private columnYakushoku As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        Private columnZipCode As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnShichosonCode As Global.System.Data.DataColumn
        
        Private columnZeigakuhyoKbn As Global.System.Data.DataColumn
        
        Private columnChutoShushokuYear As Global.System.Data.DataColumn
        
        Private columnChutoShushokuMonth As Global.System.Data.DataColumn
        
        Private columnChutoShushokuDay As Global.System.Data.DataColumn
        
        Private columnTaishokuYear As Global.System.Data.DataColumn
        
        Private columnTaishokuMonth As Global.System.Data.DataColumn
        
        Private columnTaishokuDay As Global.System.Data.DataColumn
        
        Private columnHonShogaiKbn As Global.System.Data.DataColumn
        
        Private columnHonKafuKbn As Global.System.Data.DataColumn
        
        Private columnHonGakuseiKbn As Global.System.Data.DataColumn
        
        Private columnHaiKbn As Global.System.Data.DataColumn
        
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
        
        Private columnShainMyNumberID As Global.System.Data.DataColumn
        
        Private columnCloudKyuyoKbn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "C_NKyRendoShainInfo"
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
        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShainNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShainNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainNameFurigana
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SeibetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeibetsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property YakushokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushoku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShichosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeigakuhyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigakuhyoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChutoShushokuYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChutoShushokuYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChutoShushokuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChutoShushokuMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChutoShushokuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChutoShushokuDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuYearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuYear
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuMonth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TaishokuDayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuDay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HonShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonShogaiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HonKafuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonKafuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HonGakuseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonGakuseiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoTotalKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTotalKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoTokuteisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteisu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoTokuteisuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteisuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRojinsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRojinsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRojinsuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRojinsuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRoshinsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRoshinsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRoshinsuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRoshinsuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRoshingaisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRoshingaisu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoRoshingaisuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRoshingaisuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiTotalKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiTotalKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiTokuSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiTokuSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiTokuSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiTokuSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiDotokuSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiDotokuSu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiDotokuSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiDotokuSuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShainMyNumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainMyNumberID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CloudKyuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloudKyuyoKbn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoShainInfoRow
            Get
                Return CType(Me.Rows(index),C_NKyRendoShainInfoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoShainInfoRowChanging As C_NKyRendoShainInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoShainInfoRowChanged As C_NKyRendoShainInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoShainInfoRowDeleting As C_NKyRendoShainInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoShainInfoRowDeleted As C_NKyRendoShainInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddC_NKyRendoShainInfoRow(ByVal row As C_NKyRendoShainInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NKyRendoShainInfoRow( _
                    ByVal BukaCode As String,  _
                    ByVal ShainCode As String,  _
                    ByVal ShainName As String,  _
                    ByVal ShainNameFurigana As String,  _
                    ByVal Seibetsu As String,  _
                    ByVal Yakushoku As String,  _
                    ByVal Birthday As Date,  _
                    ByVal ZipCode As String,  _
                    ByVal Address1 As String,  _
                    ByVal Address2 As String,  _
                    ByVal ShichosonCode As String,  _
                    ByVal ZeigakuhyoKbn As String,  _
                    ByVal ChutoShushokuYear As Integer,  _
                    ByVal ChutoShushokuMonth As Integer,  _
                    ByVal ChutoShushokuDay As Integer,  _
                    ByVal TaishokuYear As Integer,  _
                    ByVal TaishokuMonth As Integer,  _
                    ByVal TaishokuDay As Integer,  _
                    ByVal HonShogaiKbn As String,  _
                    ByVal HonKafuKbn As String,  _
                    ByVal HonGakuseiKbn As Boolean,  _
                    ByVal HaiKbn As Boolean,  _
                    ByVal FuyoTotal As Integer,  _
                    ByVal FuyoTotalKbn As Boolean,  _
                    ByVal FuyoTokuteisu As Integer,  _
                    ByVal FuyoTokuteisuKbn As Boolean,  _
                    ByVal FuyoRojinsu As Integer,  _
                    ByVal FuyoRojinsuKbn As Boolean,  _
                    ByVal FuyoRoshinsu As Integer,  _
                    ByVal FuyoRoshinsuKbn As Boolean,  _
                    ByVal FuyoRoshingaisu As Integer,  _
                    ByVal FuyoRoshingaisuKbn As Boolean,  _
                    ByVal FuyoShogaiTotal As Integer,  _
                    ByVal FuyoShogaiTotalKbn As Boolean,  _
                    ByVal FuyoShogaiTokuSu As Integer,  _
                    ByVal FuyoShogaiTokuSuKbn As Boolean,  _
                    ByVal FuyoShogaiDotokuSu As Integer,  _
                    ByVal FuyoShogaiDotokuSuKbn As Boolean,  _
                    ByVal ShainMyNumberID As Integer,  _
                    ByVal CloudKyuyoKbn As Boolean) As C_NKyRendoShainInfoRow
            Dim rowC_NKyRendoShainInfoRow As C_NKyRendoShainInfoRow = CType(Me.NewRow,C_NKyRendoShainInfoRow)
            Dim columnValuesArray() As Object = New Object() {BukaCode, ShainCode, ShainName, ShainNameFurigana, Seibetsu, Yakushoku, Birthday, ZipCode, Address1, Address2, ShichosonCode, ZeigakuhyoKbn, ChutoShushokuYear, ChutoShushokuMonth, ChutoShushokuDay, TaishokuYear, TaishokuMonth, TaishokuDay, HonShogaiKbn, HonKafuKbn, HonGakuseiKbn, HaiKbn, FuyoTotal, FuyoTotalKbn, FuyoTokuteisu, FuyoTokuteisuKbn, FuyoRojinsu, FuyoRojinsuKbn, FuyoRoshinsu, FuyoRoshinsuKbn, FuyoRoshingaisu, FuyoRoshingaisuKbn, FuyoShogaiTotal, FuyoShogaiTotalKbn, FuyoShogaiTokuSu, FuyoShogaiTokuSuKbn, FuyoShogaiDotokuSu, FuyoShogaiDotokuSuKbn, ShainMyNumberID, CloudKyuyoKbn}
            rowC_NKyRendoShainInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NKyRendoShainInfoRow)
            Return rowC_NKyRendoShainInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoShainInfoDataTable = CType(MyBase.Clone,C_NKyRendoShainInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoShainInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnSeibetsu = MyBase.Columns("Seibetsu")
            Me.columnYakushoku = MyBase.Columns("Yakushoku")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnShichosonCode = MyBase.Columns("ShichosonCode")
            Me.columnZeigakuhyoKbn = MyBase.Columns("ZeigakuhyoKbn")
            Me.columnChutoShushokuYear = MyBase.Columns("ChutoShushokuYear")
            Me.columnChutoShushokuMonth = MyBase.Columns("ChutoShushokuMonth")
            Me.columnChutoShushokuDay = MyBase.Columns("ChutoShushokuDay")
            Me.columnTaishokuYear = MyBase.Columns("TaishokuYear")
            Me.columnTaishokuMonth = MyBase.Columns("TaishokuMonth")
            Me.columnTaishokuDay = MyBase.Columns("TaishokuDay")
            Me.columnHonShogaiKbn = MyBase.Columns("HonShogaiKbn")
            Me.columnHonKafuKbn = MyBase.Columns("HonKafuKbn")
            Me.columnHonGakuseiKbn = MyBase.Columns("HonGakuseiKbn")
            Me.columnHaiKbn = MyBase.Columns("HaiKbn")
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
            Me.columnShainMyNumberID = MyBase.Columns("ShainMyNumberID")
            Me.columnCloudKyuyoKbn = MyBase.Columns("CloudKyuyoKbn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnSeibetsu = New Global.System.Data.DataColumn("Seibetsu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeibetsu)
            Me.columnYakushoku = New Global.System.Data.DataColumn("Yakushoku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushoku)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnShichosonCode = New Global.System.Data.DataColumn("ShichosonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCode)
            Me.columnZeigakuhyoKbn = New Global.System.Data.DataColumn("ZeigakuhyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigakuhyoKbn)
            Me.columnChutoShushokuYear = New Global.System.Data.DataColumn("ChutoShushokuYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChutoShushokuYear)
            Me.columnChutoShushokuMonth = New Global.System.Data.DataColumn("ChutoShushokuMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChutoShushokuMonth)
            Me.columnChutoShushokuDay = New Global.System.Data.DataColumn("ChutoShushokuDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChutoShushokuDay)
            Me.columnTaishokuYear = New Global.System.Data.DataColumn("TaishokuYear", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYear)
            Me.columnTaishokuMonth = New Global.System.Data.DataColumn("TaishokuMonth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuMonth)
            Me.columnTaishokuDay = New Global.System.Data.DataColumn("TaishokuDay", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuDay)
            Me.columnHonShogaiKbn = New Global.System.Data.DataColumn("HonShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonShogaiKbn)
            Me.columnHonKafuKbn = New Global.System.Data.DataColumn("HonKafuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonKafuKbn)
            Me.columnHonGakuseiKbn = New Global.System.Data.DataColumn("HonGakuseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonGakuseiKbn)
            Me.columnHaiKbn = New Global.System.Data.DataColumn("HaiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiKbn)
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
            Me.columnShainMyNumberID = New Global.System.Data.DataColumn("ShainMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainMyNumberID)
            Me.columnCloudKyuyoKbn = New Global.System.Data.DataColumn("CloudKyuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloudKyuyoKbn)
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NKyRendoShainInfoRow() As C_NKyRendoShainInfoRow
            Return CType(Me.NewRow,C_NKyRendoShainInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoShainInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoShainInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NKyRendoShainInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NKyRendoShainInfoRowChanged(Me, New C_NKyRendoShainInfoRowChangeEvent(CType(e.Row,C_NKyRendoShainInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NKyRendoShainInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NKyRendoShainInfoRowChanging(Me, New C_NKyRendoShainInfoRowChangeEvent(CType(e.Row,C_NKyRendoShainInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NKyRendoShainInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NKyRendoShainInfoRowDeleted(Me, New C_NKyRendoShainInfoRowChangeEvent(CType(e.Row,C_NKyRendoShainInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NKyRendoShainInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NKyRendoShainInfoRowDeleting(Me, New C_NKyRendoShainInfoRowChangeEvent(CType(e.Row,C_NKyRendoShainInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NKyRendoShainInfoRow(ByVal row As C_NKyRendoShainInfoRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NKyRendoShainInfoData = New NKyRendoShainInfoData()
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
            attribute2.FixedValue = "C_NKyRendoShainInfoDataTable"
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
    Public Class C_NKyRendoShainInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NKyRendoShainInfo As C_NKyRendoShainInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoShainInfo = CType(Me.Table,C_NKyRendoShainInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property BukaCode() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'BukaCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainCode() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ShainCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainName() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainName() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ShainName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainNameFurigana() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ShainNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NSeibetsu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Seibetsu() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'Seibetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NYakushoku() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Yakushoku() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'Yakushoku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZipCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ZipCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddress1() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Address1() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'Address1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName) = value
            End Set
        End Property
        
        Public Property Address2() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'Address2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShichosonCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShichosonCode() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ShichosonCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeigakuhyoKbn() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ZeigakuhyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChutoShushokuYear() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChutoShushokuYear() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ChutoShushokuYear' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChutoShushokuMonth() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChutoShushokuMonth() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ChutoShushokuMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NChutoShushokuDay() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ChutoShushokuDay() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ChutoShushokuDay' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuYear() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuYear() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'TaishokuYear' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuMonth() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuMonth() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'TaishokuMonth' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTaishokuDay() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TaishokuDay() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'TaishokuDay' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHonShogaiKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HonShogaiKbn() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'HonShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHonKafuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HonKafuKbn() As String
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'HonKafuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHonGakuseiKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HonGakuseiKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'HonGakuseiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'HaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTotal() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTotal() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTotalKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTotalKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoTotalKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTokuteisu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTokuteisu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoTokuteisu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTokuteisuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTokuteisuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoTokuteisuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRojinsu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRojinsu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRojinsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRojinsuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRojinsuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRojinsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRoshinsu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRoshinsu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRoshinsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRoshinsuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRoshinsuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRoshinsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRoshingaisu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRoshingaisu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRoshingaisu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoRoshingaisuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoRoshingaisuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoRoshingaisuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiTotal() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiTotal() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiTotal' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiTotalKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiTotalKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiTotalKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiTokuSu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiTokuSu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiTokuSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiTokuSuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiTokuSuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiTokuSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiDotokuSu() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiDotokuSu() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiDotokuSu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiDotokuSuKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiDotokuSuKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'FuyoShogaiDotokuSuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainMyNumberID() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainMyNumberID() As Integer
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'ShainMyNumberID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCloudKyuyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property CloudKyuyoKbn() As Boolean
            Get
                Try 
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoShainInfo' にある列 'CloudKyuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBukaCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBukaCodeNull()
            Me(Me.tableC_NKyRendoShainInfo.BukaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainCodeNull()
            Me(Me.tableC_NKyRendoShainInfo.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainNameNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainNameNull()
            Me(Me.tableC_NKyRendoShainInfo.ShainNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainNameFuriganaNull()
            Me(Me.tableC_NKyRendoShainInfo.ShainNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSeibetsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSeibetsuNull()
            Me(Me.tableC_NKyRendoShainInfo.SeibetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsYakushokuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetYakushokuNull()
            Me(Me.tableC_NKyRendoShainInfo.YakushokuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBirthdayNull()
            Me(Me.tableC_NKyRendoShainInfo.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZipCodeNull()
            Me(Me.tableC_NKyRendoShainInfo.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAddress1Null()
            Me(Me.tableC_NKyRendoShainInfo.Address1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAddress2Null()
            Me(Me.tableC_NKyRendoShainInfo.Address2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShichosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShichosonCodeNull()
            Me(Me.tableC_NKyRendoShainInfo.ShichosonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeigakuhyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeigakuhyoKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.ZeigakuhyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChutoShushokuYearNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChutoShushokuYearNull()
            Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuYearColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChutoShushokuMonthNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChutoShushokuMonthNull()
            Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuMonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsChutoShushokuDayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetChutoShushokuDayNull()
            Me(Me.tableC_NKyRendoShainInfo.ChutoShushokuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuYearNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuYearNull()
            Me(Me.tableC_NKyRendoShainInfo.TaishokuYearColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuMonthNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuMonthNull()
            Me(Me.tableC_NKyRendoShainInfo.TaishokuMonthColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTaishokuDayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTaishokuDayNull()
            Me(Me.tableC_NKyRendoShainInfo.TaishokuDayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHonShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHonShogaiKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.HonShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHonKafuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHonKafuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.HonKafuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHonGakuseiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHonGakuseiKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.HonGakuseiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.HaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTotalNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTotalNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTotalKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTotalKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoTotalKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTokuteisuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTokuteisuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTokuteisuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTokuteisuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoTokuteisuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRojinsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRojinsuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRojinsuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRojinsuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRojinsuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRoshinsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRoshinsuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRoshinsuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRoshinsuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRoshinsuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRoshingaisuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRoshingaisuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoRoshingaisuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoRoshingaisuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoRoshingaisuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiTotalNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiTotalNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiTotalKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiTotalKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTotalKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiTokuSuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiTokuSuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiTokuSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiTokuSuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiTokuSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiDotokuSuNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiDotokuSuNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiDotokuSuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiDotokuSuKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.FuyoShogaiDotokuSuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainMyNumberIDNull()
            Me(Me.tableC_NKyRendoShainInfo.ShainMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCloudKyuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCloudKyuyoKbnNull()
            Me(Me.tableC_NKyRendoShainInfo.CloudKyuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class C_NKyRendoShainInfoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_NKyRendoShainInfoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As C_NKyRendoShainInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As C_NKyRendoShainInfoRow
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

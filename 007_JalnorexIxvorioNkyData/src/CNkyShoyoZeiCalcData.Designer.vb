Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyShoyoZeiCalcData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CNkyShoyoZeiCalcData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "CNkyShoyoZeiCalcData"
    
    Private tableC_NkyShoyoZeiCalc As C_NkyShoyoZeiCalcDataTable
    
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
            If (Not (ds.Tables("C_NkyShoyoZeiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyShoyoZeiCalcDataTable(ds.Tables("C_NkyShoyoZeiCalc")))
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
    Public ReadOnly Property C_NkyShoyoZeiCalc() As C_NkyShoyoZeiCalcDataTable
        Get
            Return Me.tableC_NkyShoyoZeiCalc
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
        Dim cln As CNkyShoyoZeiCalcData = CType(MyBase.Clone,CNkyShoyoZeiCalcData)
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
            If (Not (ds.Tables("C_NkyShoyoZeiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyShoyoZeiCalcDataTable(ds.Tables("C_NkyShoyoZeiCalc")))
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
        Me.tableC_NkyShoyoZeiCalc = CType(MyBase.Tables("C_NkyShoyoZeiCalc"),C_NkyShoyoZeiCalcDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_NkyShoyoZeiCalc) Is Nothing) Then
                Me.tableC_NkyShoyoZeiCalc.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = Me.TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NkyShoyoZeiCalc = New C_NkyShoyoZeiCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyShoyoZeiCalc)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeC_NkyShoyoZeiCalc() As Boolean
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
        Dim ds As CNkyShoyoZeiCalcData = New CNkyShoyoZeiCalcData()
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
    Public Delegate Sub C_NkyShoyoZeiCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyShoyoZeiCalcRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class C_NkyShoyoZeiCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShoyoZeiCalcRow)
        
        Private columnTsuki As Global.System.Data.DataColumn
        
        Private columnKai As Global.System.Data.DataColumn
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnZeigakuhyoKbn As Global.System.Data.DataColumn
        
        Private columnShotokuSanshutsuKbn As Global.System.Data.DataColumn
        
        Private columnZengetsuKazeiTaisho As Global.System.Data.DataColumn
        
        Private columnZengetsuZeigaku As Global.System.Data.DataColumn
        
        Private columnTogetsuKazeiTaisho As Global.System.Data.DataColumn
        
        Private columnShoyoKikanTsukisu As Global.System.Data.DataColumn
        
        Private columnFuyosu As Global.System.Data.DataColumn
        
        Private columnHasuShori As Global.System.Data.DataColumn
        
        Private columnShotokuZeiRitsu As Global.System.Data.DataColumn
        
        Private columnZeigaku As Global.System.Data.DataColumn
        
        Private columnKoumokuKeisanShiki As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "C_NkyShoyoZeiCalc"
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
        Public ReadOnly Property ZeigakuhyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigakuhyoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShotokuSanshutsuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuSanshutsuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZengetsuKazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZengetsuKazeiTaisho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZengetsuZeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZengetsuZeigaku
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TogetsuKazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTogetsuKazeiTaisho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShoyoKikanTsukisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoKikanTsukisu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasuShori
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShotokuZeiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuZeiRitsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigaku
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyShoyoZeiCalcRow
            Get
                Return CType(Me.Rows(index),C_NkyShoyoZeiCalcRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyShoyoZeiCalcRowChanging As C_NkyShoyoZeiCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyShoyoZeiCalcRowChanged As C_NkyShoyoZeiCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyShoyoZeiCalcRowDeleting As C_NkyShoyoZeiCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyShoyoZeiCalcRowDeleted As C_NkyShoyoZeiCalcRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddC_NkyShoyoZeiCalcRow(ByVal row As C_NkyShoyoZeiCalcRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NkyShoyoZeiCalcRow( _
                    ByVal Tsuki As Integer,  _
                    ByVal Kai As Integer,  _
                    ByVal KanriID As Integer,  _
                    ByVal ZeigakuhyoKbn As String,  _
                    ByVal ShotokuSanshutsuKbn As String,  _
                    ByVal ZengetsuKazeiTaisho As Decimal,  _
                    ByVal ZengetsuZeigaku As Decimal,  _
                    ByVal TogetsuKazeiTaisho As Decimal,  _
                    ByVal ShoyoKikanTsukisu As Integer,  _
                    ByVal Fuyosu As Integer,  _
                    ByVal HasuShori As String,  _
                    ByVal ShotokuZeiRitsu As Decimal,  _
                    ByVal Zeigaku As Decimal,  _
                    ByVal KoumokuKeisanShiki As String) As C_NkyShoyoZeiCalcRow
            Dim rowC_NkyShoyoZeiCalcRow As C_NkyShoyoZeiCalcRow = CType(Me.NewRow,C_NkyShoyoZeiCalcRow)
            Dim columnValuesArray() As Object = New Object() {Tsuki, Kai, KanriID, ZeigakuhyoKbn, ShotokuSanshutsuKbn, ZengetsuKazeiTaisho, ZengetsuZeigaku, TogetsuKazeiTaisho, ShoyoKikanTsukisu, Fuyosu, HasuShori, ShotokuZeiRitsu, Zeigaku, KoumokuKeisanShiki}
            rowC_NkyShoyoZeiCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyShoyoZeiCalcRow)
            Return rowC_NkyShoyoZeiCalcRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyShoyoZeiCalcDataTable = CType(MyBase.Clone,C_NkyShoyoZeiCalcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyShoyoZeiCalcDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnZeigakuhyoKbn = MyBase.Columns("ZeigakuhyoKbn")
            Me.columnShotokuSanshutsuKbn = MyBase.Columns("ShotokuSanshutsuKbn")
            Me.columnZengetsuKazeiTaisho = MyBase.Columns("ZengetsuKazeiTaisho")
            Me.columnZengetsuZeigaku = MyBase.Columns("ZengetsuZeigaku")
            Me.columnTogetsuKazeiTaisho = MyBase.Columns("TogetsuKazeiTaisho")
            Me.columnShoyoKikanTsukisu = MyBase.Columns("ShoyoKikanTsukisu")
            Me.columnFuyosu = MyBase.Columns("Fuyosu")
            Me.columnHasuShori = MyBase.Columns("HasuShori")
            Me.columnShotokuZeiRitsu = MyBase.Columns("ShotokuZeiRitsu")
            Me.columnZeigaku = MyBase.Columns("Zeigaku")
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
            Me.columnZeigakuhyoKbn = New Global.System.Data.DataColumn("ZeigakuhyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigakuhyoKbn)
            Me.columnShotokuSanshutsuKbn = New Global.System.Data.DataColumn("ShotokuSanshutsuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuSanshutsuKbn)
            Me.columnZengetsuKazeiTaisho = New Global.System.Data.DataColumn("ZengetsuKazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZengetsuKazeiTaisho)
            Me.columnZengetsuZeigaku = New Global.System.Data.DataColumn("ZengetsuZeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZengetsuZeigaku)
            Me.columnTogetsuKazeiTaisho = New Global.System.Data.DataColumn("TogetsuKazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTogetsuKazeiTaisho)
            Me.columnShoyoKikanTsukisu = New Global.System.Data.DataColumn("ShoyoKikanTsukisu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoKikanTsukisu)
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosu)
            Me.columnHasuShori = New Global.System.Data.DataColumn("HasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasuShori)
            Me.columnShotokuZeiRitsu = New Global.System.Data.DataColumn("ShotokuZeiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuZeiRitsu)
            Me.columnZeigaku = New Global.System.Data.DataColumn("Zeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigaku)
            Me.columnKoumokuKeisanShiki = New Global.System.Data.DataColumn("KoumokuKeisanShiki", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKeisanShiki)
            Me.columnTsuki.AllowDBNull = false
            Me.columnKai.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.columnZeigakuhyoKbn.DefaultValue = CType("1",String)
            Me.columnShotokuSanshutsuKbn.DefaultValue = CType("0",String)
            Me.columnFuyosu.DefaultValue = CType(0,Integer)
            Me.columnHasuShori.DefaultValue = CType("1",String)
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NkyShoyoZeiCalcRow() As C_NkyShoyoZeiCalcRow
            Return CType(Me.NewRow,C_NkyShoyoZeiCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyShoyoZeiCalcRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyShoyoZeiCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyShoyoZeiCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoZeiCalcRowChanged(Me, New C_NkyShoyoZeiCalcRowChangeEvent(CType(e.Row,C_NkyShoyoZeiCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyShoyoZeiCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoZeiCalcRowChanging(Me, New C_NkyShoyoZeiCalcRowChangeEvent(CType(e.Row,C_NkyShoyoZeiCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyShoyoZeiCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoZeiCalcRowDeleted(Me, New C_NkyShoyoZeiCalcRowChangeEvent(CType(e.Row,C_NkyShoyoZeiCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyShoyoZeiCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyShoyoZeiCalcRowDeleting(Me, New C_NkyShoyoZeiCalcRowChangeEvent(CType(e.Row,C_NkyShoyoZeiCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NkyShoyoZeiCalcRow(ByVal row As C_NkyShoyoZeiCalcRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyShoyoZeiCalcData = New CNkyShoyoZeiCalcData()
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
            attribute2.FixedValue = "C_NkyShoyoZeiCalcDataTable"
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
    Partial Public Class C_NkyShoyoZeiCalcRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NkyShoyoZeiCalc As C_NkyShoyoZeiCalcDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyShoyoZeiCalc = CType(Me.Table,C_NkyShoyoZeiCalcDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.TsukiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Tsuki() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoZeiCalc.TsukiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.KaiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Kai() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoZeiCalc.KaiColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoZeiCalc.KanriIDColumn.ColumnName))
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZeigakuhyoKbn() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ZeigakuhyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuSanshutsuKbn() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuSanshutsuKbn() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ShotokuSanshutsuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZengetsuKazeiTaisho() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZengetsuKazeiTaisho() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ZengetsuKazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZengetsuZeigaku() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZengetsuZeigaku() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ZengetsuZeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTogetsuKazeiTaisho() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property TogetsuKazeiTaisho() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'TogetsuKazeiTaisho' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShoyoKikanTsukisu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShoyoKikanTsukisu() As Integer
            Get
                Try 
                    Return Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ShoyoKikanTsukisu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Fuyosu() As Integer
            Get
                Try 
                    Return Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHasuShori() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HasuShori() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'HasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShotokuZeiRitsu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShotokuZeiRitsu() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'ShotokuZeiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZeigaku() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Zeigaku() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'Zeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKoumokuKeisanShiki() As Object
            Get
                Return Me(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KoumokuKeisanShiki() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoZeiCalc' にある列 'KoumokuKeisanShiki' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeigakuhyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeigakuhyoKbnNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShotokuSanshutsuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShotokuSanshutsuKbnNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ShotokuSanshutsuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZengetsuKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZengetsuKazeiTaishoNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuKazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZengetsuZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZengetsuZeigakuNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ZengetsuZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTogetsuKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTogetsuKazeiTaishoNull()
            Me(Me.tableC_NkyShoyoZeiCalc.TogetsuKazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShoyoKikanTsukisuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShoyoKikanTsukisuNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ShoyoKikanTsukisuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyosuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyosuNull()
            Me(Me.tableC_NkyShoyoZeiCalc.FuyosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHasuShoriNull()
            Me(Me.tableC_NkyShoyoZeiCalc.HasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShotokuZeiRitsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShotokuZeiRitsuNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ShotokuZeiRitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZeigakuNull()
            Me(Me.tableC_NkyShoyoZeiCalc.ZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKoumokuKeisanShikiNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKoumokuKeisanShikiNull()
            Me(Me.tableC_NkyShoyoZeiCalc.KoumokuKeisanShikiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class C_NkyShoyoZeiCalcRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_NkyShoyoZeiCalcRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As C_NkyShoyoZeiCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As C_NkyShoyoZeiCalcRow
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

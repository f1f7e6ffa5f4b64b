Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyKyuyoShahoCalcData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class CNkyKyuyoShahoCalcData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "CNkyKyuyoShahoCalcData"
    
    Private tableC_NkyKyuyoShahoCalc As C_NkyKyuyoShahoCalcDataTable
    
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
            If (Not (ds.Tables("C_NkyKyuyoShahoCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoShahoCalcDataTable(ds.Tables("C_NkyKyuyoShahoCalc")))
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
    Public ReadOnly Property C_NkyKyuyoShahoCalc() As C_NkyKyuyoShahoCalcDataTable
        Get
            Return Me.tableC_NkyKyuyoShahoCalc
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
        Dim cln As CNkyKyuyoShahoCalcData = CType(MyBase.Clone,CNkyKyuyoShahoCalcData)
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
            If (Not (ds.Tables("C_NkyKyuyoShahoCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoShahoCalcDataTable(ds.Tables("C_NkyKyuyoShahoCalc")))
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
        Me.tableC_NkyKyuyoShahoCalc = CType(MyBase.Tables("C_NkyKyuyoShahoCalc"),C_NkyKyuyoShahoCalcDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_NkyKyuyoShahoCalc) Is Nothing) Then
                Me.tableC_NkyKyuyoShahoCalc.InitVars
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
        Me.tableC_NkyKyuyoShahoCalc = New C_NkyKyuyoShahoCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyKyuyoShahoCalc)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeC_NkyKyuyoShahoCalc() As Boolean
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
        Dim ds As CNkyKyuyoShahoCalcData = New CNkyKyuyoShahoCalcData()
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
    Public Delegate Sub C_NkyKyuyoShahoCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyKyuyoShahoCalcRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class C_NkyKyuyoShahoCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyKyuyoShahoCalcRow)
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnHokenShubetsu As Global.System.Data.DataColumn
        
        Private columnHihokenshaKbn As Global.System.Data.DataColumn
        
        Private columnShikakuShutokuKbn As Global.System.Data.DataColumn
        
        Private columnZentaiRyoritsu As Global.System.Data.DataColumn
        
        Private columnRyoritsu As Global.System.Data.DataColumn
        
        Private columnKenpoHoushu As Global.System.Data.DataColumn
        
        Private columnKounenHoushu As Global.System.Data.DataColumn
        
        Private columnKaishaHokenryo As Global.System.Data.DataColumn
        
        Private columnKaishaHokenryoKbn As Global.System.Data.DataColumn
        
        Private columnHokenryo As Global.System.Data.DataColumn
        
        Private columnHokenryoKbn As Global.System.Data.DataColumn
        
        Private columnShikakuShutokuYmd As Global.System.Data.DataColumn
        
        Private columnShikakuSoshitsuYmd As Global.System.Data.DataColumn
        
        Private columnHasuShori As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "C_NkyKyuyoShahoCalc"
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
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HokenShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenShubetsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HihokenshaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHihokenshaKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShikakuShutokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuShutokuKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ZentaiRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZentaiRyoritsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRyoritsu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KenpoHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoHoushu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KounenHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounenHoushu
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KaishaHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaishaHokenryo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property KaishaHokenryoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaishaHokenryoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenryo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HokenryoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenryoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShikakuShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuShutokuYmd
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ShikakuSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuSoshitsuYmd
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
        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyKyuyoShahoCalcRow
            Get
                Return CType(Me.Rows(index),C_NkyKyuyoShahoCalcRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoShahoCalcRowChanging As C_NkyKyuyoShahoCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoShahoCalcRowChanged As C_NkyKyuyoShahoCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoShahoCalcRowDeleting As C_NkyKyuyoShahoCalcRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NkyKyuyoShahoCalcRowDeleted As C_NkyKyuyoShahoCalcRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddC_NkyKyuyoShahoCalcRow(ByVal row As C_NkyKyuyoShahoCalcRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NkyKyuyoShahoCalcRow( _
                    ByVal KanriID As Integer,  _
                    ByVal HokenShubetsu As Integer,  _
                    ByVal HihokenshaKbn As Boolean,  _
                    ByVal ShikakuShutokuKbn As String,  _
                    ByVal ZentaiRyoritsu As Decimal,  _
                    ByVal Ryoritsu As Decimal,  _
                    ByVal KenpoHoushu As Decimal,  _
                    ByVal KounenHoushu As Decimal,  _
                    ByVal KaishaHokenryo As Decimal,  _
                    ByVal KaishaHokenryoKbn As Boolean,  _
                    ByVal Hokenryo As Decimal,  _
                    ByVal HokenryoKbn As Boolean,  _
                    ByVal ShikakuShutokuYmd As String,  _
                    ByVal ShikakuSoshitsuYmd As String,  _
                    ByVal HasuShori As String,  _
                    ByVal Birthday As Date) As C_NkyKyuyoShahoCalcRow
            Dim rowC_NkyKyuyoShahoCalcRow As C_NkyKyuyoShahoCalcRow = CType(Me.NewRow,C_NkyKyuyoShahoCalcRow)
            Dim columnValuesArray() As Object = New Object() {KanriID, HokenShubetsu, HihokenshaKbn, ShikakuShutokuKbn, ZentaiRyoritsu, Ryoritsu, KenpoHoushu, KounenHoushu, KaishaHokenryo, KaishaHokenryoKbn, Hokenryo, HokenryoKbn, ShikakuShutokuYmd, ShikakuSoshitsuYmd, HasuShori, Birthday}
            rowC_NkyKyuyoShahoCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyKyuyoShahoCalcRow)
            Return rowC_NkyKyuyoShahoCalcRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyKyuyoShahoCalcDataTable = CType(MyBase.Clone,C_NkyKyuyoShahoCalcDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyKyuyoShahoCalcDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnHokenShubetsu = MyBase.Columns("HokenShubetsu")
            Me.columnHihokenshaKbn = MyBase.Columns("HihokenshaKbn")
            Me.columnShikakuShutokuKbn = MyBase.Columns("ShikakuShutokuKbn")
            Me.columnZentaiRyoritsu = MyBase.Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = MyBase.Columns("Ryoritsu")
            Me.columnKenpoHoushu = MyBase.Columns("KenpoHoushu")
            Me.columnKounenHoushu = MyBase.Columns("KounenHoushu")
            Me.columnKaishaHokenryo = MyBase.Columns("KaishaHokenryo")
            Me.columnKaishaHokenryoKbn = MyBase.Columns("KaishaHokenryoKbn")
            Me.columnHokenryo = MyBase.Columns("Hokenryo")
            Me.columnHokenryoKbn = MyBase.Columns("HokenryoKbn")
            Me.columnShikakuShutokuYmd = MyBase.Columns("ShikakuShutokuYmd")
            Me.columnShikakuSoshitsuYmd = MyBase.Columns("ShikakuSoshitsuYmd")
            Me.columnHasuShori = MyBase.Columns("HasuShori")
            Me.columnBirthday = MyBase.Columns("Birthday")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnHokenShubetsu = New Global.System.Data.DataColumn("HokenShubetsu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenShubetsu)
            Me.columnHihokenshaKbn = New Global.System.Data.DataColumn("HihokenshaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHihokenshaKbn)
            Me.columnShikakuShutokuKbn = New Global.System.Data.DataColumn("ShikakuShutokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuShutokuKbn)
            Me.columnZentaiRyoritsu = New Global.System.Data.DataColumn("ZentaiRyoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZentaiRyoritsu)
            Me.columnRyoritsu = New Global.System.Data.DataColumn("Ryoritsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRyoritsu)
            Me.columnKenpoHoushu = New Global.System.Data.DataColumn("KenpoHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKenpoHoushu)
            Me.columnKounenHoushu = New Global.System.Data.DataColumn("KounenHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounenHoushu)
            Me.columnKaishaHokenryo = New Global.System.Data.DataColumn("KaishaHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaishaHokenryo)
            Me.columnKaishaHokenryoKbn = New Global.System.Data.DataColumn("KaishaHokenryoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaishaHokenryoKbn)
            Me.columnHokenryo = New Global.System.Data.DataColumn("Hokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenryo)
            Me.columnHokenryoKbn = New Global.System.Data.DataColumn("HokenryoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenryoKbn)
            Me.columnShikakuShutokuYmd = New Global.System.Data.DataColumn("ShikakuShutokuYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuShutokuYmd)
            Me.columnShikakuSoshitsuYmd = New Global.System.Data.DataColumn("ShikakuSoshitsuYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuSoshitsuYmd)
            Me.columnHasuShori = New Global.System.Data.DataColumn("HasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasuShori)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnKanriID.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NkyKyuyoShahoCalcRow() As C_NkyKyuyoShahoCalcRow
            Return CType(Me.NewRow,C_NkyKyuyoShahoCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyKyuyoShahoCalcRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyKyuyoShahoCalcRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.C_NkyKyuyoShahoCalcRowChangedEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoShahoCalcRowChanged(Me, New C_NkyKyuyoShahoCalcRowChangeEvent(CType(e.Row,C_NkyKyuyoShahoCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.C_NkyKyuyoShahoCalcRowChangingEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoShahoCalcRowChanging(Me, New C_NkyKyuyoShahoCalcRowChangeEvent(CType(e.Row,C_NkyKyuyoShahoCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.C_NkyKyuyoShahoCalcRowDeletedEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoShahoCalcRowDeleted(Me, New C_NkyKyuyoShahoCalcRowChangeEvent(CType(e.Row,C_NkyKyuyoShahoCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.C_NkyKyuyoShahoCalcRowDeletingEvent) Is Nothing) Then
                RaiseEvent C_NkyKyuyoShahoCalcRowDeleting(Me, New C_NkyKyuyoShahoCalcRowChangeEvent(CType(e.Row,C_NkyKyuyoShahoCalcRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NkyKyuyoShahoCalcRow(ByVal row As C_NkyKyuyoShahoCalcRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyKyuyoShahoCalcData = New CNkyKyuyoShahoCalcData()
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
            attribute2.FixedValue = "C_NkyKyuyoShahoCalcDataTable"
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
    Public Class C_NkyKyuyoShahoCalcRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NkyKyuyoShahoCalc As C_NkyKyuyoShahoCalcDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyKyuyoShahoCalc = CType(Me.Table,C_NkyKyuyoShahoCalcDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt( _
                    Me(Me.tableC_NkyKyuyoShahoCalc.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyKyuyoShahoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenShubetsu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HokenShubetsu() As Integer
            Get
                Try 
                    Return Framework.Library.NullReplace.NInt( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'HokenShubetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHihokenshaKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HihokenshaKbn() As Boolean
            Get
                Try 
                    Return Framework.Library.NullReplace.NBool( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'HihokenshaKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikakuShutokuKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikakuShutokuKbn() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'ShikakuShutokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ZentaiRyoritsu() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'ZentaiRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRyoritsu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Ryoritsu() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'Ryoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKenpoHoushu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KenpoHoushu() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'KenpoHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKounenHoushu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KounenHoushu() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'KounenHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaishaHokenryo() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaishaHokenryo() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'KaishaHokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKaishaHokenryoKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KaishaHokenryoKbn() As Boolean
            Get
                Try 
                    Return Framework.Library.NullReplace.NBool( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'KaishaHokenryoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenryo() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Hokenryo() As Decimal
            Get
                Try 
                    Return Framework.Library.NullReplace.NDec( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'Hokenryo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHokenryoKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HokenryoKbn() As Boolean
            Get
                Try 
                    Return Framework.Library.NullReplace.NBool( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'HokenryoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikakuShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikakuShutokuYmd() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'ShikakuShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShikakuSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShikakuSoshitsuYmd() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'ShikakuSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHasuShori() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HasuShori() As String
            Get
                Try 
                    Return Framework.Library.NullReplace.NStr( _
                        Me(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'HasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property Birthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyKyuyoShahoCalc' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHokenShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHokenShubetsuNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.HokenShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHihokenshaKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHihokenshaKbnNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.HihokenshaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShikakuShutokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShikakuShutokuKbnNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsZentaiRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetZentaiRyoritsuNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRyoritsuNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.RyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKenpoHoushuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKenpoHoushuNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.KenpoHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKounenHoushuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKounenHoushuNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.KounenHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKaishaHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKaishaHokenryoNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsKaishaHokenryoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetKaishaHokenryoKbnNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.KaishaHokenryoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHokenryoNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHokenryoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHokenryoKbnNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.HokenryoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShikakuShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShikakuShutokuYmdNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShikakuSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShikakuSoshitsuYmdNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHasuShoriNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.HasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetBirthdayNull()
            Me(Me.tableC_NkyKyuyoShahoCalc.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class C_NkyKyuyoShahoCalcRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_NkyKyuyoShahoCalcRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As C_NkyKyuyoShahoCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As C_NkyKyuyoShahoCalcRow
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

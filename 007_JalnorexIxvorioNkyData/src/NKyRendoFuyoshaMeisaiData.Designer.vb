'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NKyRendoFuyoshaMeisaiData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class NKyRendoFuyoshaMeisaiData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "NKyRendoFuyoshaMeisaiData"
    
    Private tableC_NKyRendoFuyoshaMeisai As C_NKyRendoFuyoshaMeisaiDataTable
    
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
            If (Not (ds.Tables("C_NKyRendoFuyoshaMeisai")) Is Nothing) Then
                MyBase.Tables.Add(New C_NKyRendoFuyoshaMeisaiDataTable(ds.Tables("C_NKyRendoFuyoshaMeisai")))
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
    Public ReadOnly Property C_NKyRendoFuyoshaMeisai() As C_NKyRendoFuyoshaMeisaiDataTable
        Get
            Return Me.tableC_NKyRendoFuyoshaMeisai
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
        Dim cln As NKyRendoFuyoshaMeisaiData = CType(MyBase.Clone,NKyRendoFuyoshaMeisaiData)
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
            If (Not (ds.Tables("C_NKyRendoFuyoshaMeisai")) Is Nothing) Then
                MyBase.Tables.Add(New C_NKyRendoFuyoshaMeisaiDataTable(ds.Tables("C_NKyRendoFuyoshaMeisai")))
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
        Me.tableC_NKyRendoFuyoshaMeisai = CType(MyBase.Tables("C_NKyRendoFuyoshaMeisai"),C_NKyRendoFuyoshaMeisaiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableC_NKyRendoFuyoshaMeisai) Is Nothing) Then
                Me.tableC_NKyRendoFuyoshaMeisai.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "NKyRendoFuyoshaMeisaiData"
        Me.Prefix = ""
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NKyRendoFuyoshaMeisai = New C_NKyRendoFuyoshaMeisaiDataTable()
        MyBase.Tables.Add(Me.tableC_NKyRendoFuyoshaMeisai)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeC_NKyRendoFuyoshaMeisai() As Boolean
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
        Dim ds As NKyRendoFuyoshaMeisaiData = New NKyRendoFuyoshaMeisaiData()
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
    Public Delegate Sub C_NKyRendoFuyoshaMeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoFuyoshaMeisaiRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class C_NKyRendoFuyoshaMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NKyRendoFuyoshaMeisaiRow)
        
        Private columnShainCode As Global.System.Data.DataColumn
        
        Private columnMeisaiID As Global.System.Data.DataColumn
        
        Private columnFuyoName As Global.System.Data.DataColumn
        
        Private columnFuyoNameFurigana As Global.System.Data.DataColumn
        
        Private columnFuyoZokugara As Global.System.Data.DataColumn
        
        Private columnFuyoBirthday As Global.System.Data.DataColumn
        
        Private columnFuyoAutoKbn As Global.System.Data.DataColumn
        
        Private columnFuyoDokyoKbn As Global.System.Data.DataColumn
        
        Private columnFuyoShogaiKbn As Global.System.Data.DataColumn
        
        Private columnFuyoMyNumberID As Global.System.Data.DataColumn
        
        Private columnFuyoKokugaiFuyoKbn As Global.System.Data.DataColumn
        
        Private columnFuyoTokuteiSpecialKojoKbn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "C_NKyRendoFuyoshaMeisai"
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
        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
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
        Public ReadOnly Property FuyoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoNameFurigana
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoZokugaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoZokugara
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoBirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoBirthday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoAutoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoAutoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoDokyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoDokyoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoMyNumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoMyNumberID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoKokugaiFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugaiFuyoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FuyoTokuteiSpecialKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteiSpecialKojoKbn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoFuyoshaMeisaiRow
            Get
                Return CType(Me.Rows(index),C_NKyRendoFuyoshaMeisaiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoFuyoshaMeisaiRowChanging As C_NKyRendoFuyoshaMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoFuyoshaMeisaiRowChanged As C_NKyRendoFuyoshaMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoFuyoshaMeisaiRowDeleting As C_NKyRendoFuyoshaMeisaiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event C_NKyRendoFuyoshaMeisaiRowDeleted As C_NKyRendoFuyoshaMeisaiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddC_NKyRendoFuyoshaMeisaiRow(ByVal row As C_NKyRendoFuyoshaMeisaiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NKyRendoFuyoshaMeisaiRow( _
                    ByVal ShainCode As String,  _
                    ByVal MeisaiID As Integer,  _
                    ByVal FuyoName As String,  _
                    ByVal FuyoNameFurigana As String,  _
                    ByVal FuyoZokugara As String,  _
                    ByVal FuyoBirthday As Date,  _
                    ByVal FuyoAutoKbn As String,  _
                    ByVal FuyoDokyoKbn As String,  _
                    ByVal FuyoShogaiKbn As String,  _
                    ByVal FuyoMyNumberID As Integer,  _
                    ByVal FuyoKokugaiFuyoKbn As String,  _
                    ByVal FuyoTokuteiSpecialKojoKbn As Boolean) As C_NKyRendoFuyoshaMeisaiRow
            Dim rowC_NKyRendoFuyoshaMeisaiRow As C_NKyRendoFuyoshaMeisaiRow = CType(Me.NewRow,C_NKyRendoFuyoshaMeisaiRow)
            Dim columnValuesArray() As Object = New Object() {ShainCode, MeisaiID, FuyoName, FuyoNameFurigana, FuyoZokugara, FuyoBirthday, FuyoAutoKbn, FuyoDokyoKbn, FuyoShogaiKbn, FuyoMyNumberID, FuyoKokugaiFuyoKbn, FuyoTokuteiSpecialKojoKbn}
            rowC_NKyRendoFuyoshaMeisaiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NKyRendoFuyoshaMeisaiRow)
            Return rowC_NKyRendoFuyoshaMeisaiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NKyRendoFuyoshaMeisaiDataTable = CType(MyBase.Clone,C_NKyRendoFuyoshaMeisaiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NKyRendoFuyoshaMeisaiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnMeisaiID = MyBase.Columns("MeisaiID")
            Me.columnFuyoName = MyBase.Columns("FuyoName")
            Me.columnFuyoNameFurigana = MyBase.Columns("FuyoNameFurigana")
            Me.columnFuyoZokugara = MyBase.Columns("FuyoZokugara")
            Me.columnFuyoBirthday = MyBase.Columns("FuyoBirthday")
            Me.columnFuyoAutoKbn = MyBase.Columns("FuyoAutoKbn")
            Me.columnFuyoDokyoKbn = MyBase.Columns("FuyoDokyoKbn")
            Me.columnFuyoShogaiKbn = MyBase.Columns("FuyoShogaiKbn")
            Me.columnFuyoMyNumberID = MyBase.Columns("FuyoMyNumberID")
            Me.columnFuyoKokugaiFuyoKbn = MyBase.Columns("FuyoKokugaiFuyoKbn")
            Me.columnFuyoTokuteiSpecialKojoKbn = MyBase.Columns("FuyoTokuteiSpecialKojoKbn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnMeisaiID = New Global.System.Data.DataColumn("MeisaiID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiID)
            Me.columnFuyoName = New Global.System.Data.DataColumn("FuyoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoName)
            Me.columnFuyoNameFurigana = New Global.System.Data.DataColumn("FuyoNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoNameFurigana)
            Me.columnFuyoZokugara = New Global.System.Data.DataColumn("FuyoZokugara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoZokugara)
            Me.columnFuyoBirthday = New Global.System.Data.DataColumn("FuyoBirthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoBirthday)
            Me.columnFuyoAutoKbn = New Global.System.Data.DataColumn("FuyoAutoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoAutoKbn)
            Me.columnFuyoDokyoKbn = New Global.System.Data.DataColumn("FuyoDokyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoDokyoKbn)
            Me.columnFuyoShogaiKbn = New Global.System.Data.DataColumn("FuyoShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiKbn)
            Me.columnFuyoMyNumberID = New Global.System.Data.DataColumn("FuyoMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoMyNumberID)
            Me.columnFuyoKokugaiFuyoKbn = New Global.System.Data.DataColumn("FuyoKokugaiFuyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugaiFuyoKbn)
            Me.columnFuyoTokuteiSpecialKojoKbn = New Global.System.Data.DataColumn("FuyoTokuteiSpecialKojoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteiSpecialKojoKbn)
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewC_NKyRendoFuyoshaMeisaiRow() As C_NKyRendoFuyoshaMeisaiRow
            Return CType(Me.NewRow,C_NKyRendoFuyoshaMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NKyRendoFuyoshaMeisaiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NKyRendoFuyoshaMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NKyRendoFuyoshaMeisaiRowChanged(Me, New C_NKyRendoFuyoshaMeisaiRowChangeEvent(CType(e.Row,C_NKyRendoFuyoshaMeisaiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoFuyoshaMeisaiRowChanging(Me, New C_NKyRendoFuyoshaMeisaiRowChangeEvent(CType(e.Row,C_NKyRendoFuyoshaMeisaiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoFuyoshaMeisaiRowDeleted(Me, New C_NKyRendoFuyoshaMeisaiRowChangeEvent(CType(e.Row,C_NKyRendoFuyoshaMeisaiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoFuyoshaMeisaiRowDeleting(Me, New C_NKyRendoFuyoshaMeisaiRowChangeEvent(CType(e.Row,C_NKyRendoFuyoshaMeisaiRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveC_NKyRendoFuyoshaMeisaiRow(ByVal row As C_NKyRendoFuyoshaMeisaiRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NKyRendoFuyoshaMeisaiData = New NKyRendoFuyoshaMeisaiData()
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
            attribute2.FixedValue = "C_NKyRendoFuyoshaMeisaiDataTable"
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
    Partial Public Class C_NKyRendoFuyoshaMeisaiRow
        Inherits Global.System.Data.DataRow
        
        Private tableC_NKyRendoFuyoshaMeisai As C_NKyRendoFuyoshaMeisaiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoFuyoshaMeisai = CType(Me.Table,C_NKyRendoFuyoshaMeisaiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property ShainCode() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'ShainCode' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMeisaiID() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property MeisaiID() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'MeisaiID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoName() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoName() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoNameFurigana() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoNameFurigana() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoNameFurigana' の値は DBNull で" &
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoZokugara() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoZokugara() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoZokugara' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoBirthday() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoBirthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoBirthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoAutoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoAutoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoAutoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoDokyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoDokyoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoDokyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoShogaiKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoShogaiKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoMyNumberID() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoMyNumberID() As Integer
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoMyNumberID' の値は DBNull で" &
                            "す。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoKokugaiFuyoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoKokugaiFuyoKbn() As String
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoKokugaiFuyoKbn' の値は DBNull" &
                            " です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFuyoTokuteiSpecialKojoKbn() As Object
            Get
                Return Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property FuyoTokuteiSpecialKojoKbn() As Boolean
            Get
                Try 
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NKyRendoFuyoshaMeisai' にある列 'FuyoTokuteiSpecialKojoKbn' の値は D"& _ 
                            "BNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetShainCodeNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMeisaiIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMeisaiIDNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.MeisaiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoNameNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoNameNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoNameFuriganaNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoZokugaraNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoZokugaraNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoZokugaraColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoBirthdayNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoBirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoAutoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoAutoKbnNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoAutoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoDokyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoDokyoKbnNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoDokyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoShogaiKbnNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoMyNumberIDNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoKokugaiFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoKokugaiFuyoKbnNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoKokugaiFuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFuyoTokuteiSpecialKojoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFuyoTokuteiSpecialKojoKbnNull()
            Me(Me.tableC_NKyRendoFuyoshaMeisai.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class C_NKyRendoFuyoshaMeisaiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As C_NKyRendoFuyoshaMeisaiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As C_NKyRendoFuyoshaMeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As C_NKyRendoFuyoshaMeisaiRow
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

Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyShainHaigushaData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class NkyShainHaigushaData
    Inherits Global.System.Data.DataSet
    
    Public Const TypeDataSetId As String = "NkyShainHaigushaData"
    
    Private tableM_NkyShainHaigusha As M_NkyShainHaigushaDataTable
    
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
            If (Not (ds.Tables("M_NkyShainHaigusha")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainHaigushaDataTable(ds.Tables("M_NkyShainHaigusha")))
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
    Public ReadOnly Property M_NkyShainHaigusha() As M_NkyShainHaigushaDataTable
        Get
            Return Me.tableM_NkyShainHaigusha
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
        Dim cln As NkyShainHaigushaData = CType(MyBase.Clone,NkyShainHaigushaData)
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
            If (Not (ds.Tables("M_NkyShainHaigusha")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainHaigushaDataTable(ds.Tables("M_NkyShainHaigusha")))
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
        Me.tableM_NkyShainHaigusha = CType(MyBase.Tables("M_NkyShainHaigusha"),M_NkyShainHaigushaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableM_NkyShainHaigusha) Is Nothing) Then
                Me.tableM_NkyShainHaigusha.InitVars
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
        Me.tableM_NkyShainHaigusha = New M_NkyShainHaigushaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainHaigusha)
        Me.CaseSensitive = true
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeM_NkyShainHaigusha() As Boolean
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
        Dim ds As NkyShainHaigushaData = New NkyShainHaigushaData()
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
    Public Delegate Sub M_NkyShainHaigushaRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainHaigushaRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class M_NkyShainHaigushaDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainHaigushaRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnStartYmd As Global.System.Data.DataColumn
        
        Private columnEndYmd As Global.System.Data.DataColumn
        
        Private columnHaiKbn As Global.System.Data.DataColumn
        
        Private columnHaiName As Global.System.Data.DataColumn
        
        Private columnHaiNameFurigana As Global.System.Data.DataColumn
        
        Private columnHaiMyNumberID As Global.System.Data.DataColumn
        
        Private columnHaiBirthday As Global.System.Data.DataColumn
        
        Private columnHaiKojoKbn As Global.System.Data.DataColumn
        
        Private columnHaiRojinKbn As Global.System.Data.DataColumn
        
        Private columnHaiRojinResultKbn As Global.System.Data.DataColumn
        
        Private columnHaiShogaiKbn As Global.System.Data.DataColumn
        
        Private columnHaiKokugaiFuyoKbn As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Private columnHaiDoitsuSeikeiKbn As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "M_NkyShainHaigusha"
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
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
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
        Public ReadOnly Property HaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiNameFurigana
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiMyNumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiMyNumberID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiBirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiBirthday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiKojoKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiRojinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiRojinKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiRojinResultKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiRojinResultKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiShogaiKbn
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiKokugaiFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiKokugaiFuyoKbn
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HaiDoitsuSeikeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiDoitsuSeikeiKbn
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainHaigushaRow
            Get
                Return CType(Me.Rows(index),M_NkyShainHaigushaRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHaigushaRowChanging As M_NkyShainHaigushaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHaigushaRowChanged As M_NkyShainHaigushaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHaigushaRowDeleting As M_NkyShainHaigushaRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyShainHaigushaRowDeleted As M_NkyShainHaigushaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_NkyShainHaigushaRow(ByVal row As M_NkyShainHaigushaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_NkyShainHaigushaRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal KanriID As Integer,  _
                    ByVal StartYmd As String,  _
                    ByVal EndYmd As String,  _
                    ByVal HaiKbn As Boolean,  _
                    ByVal HaiName As String,  _
                    ByVal HaiNameFurigana As String,  _
                    ByVal HaiMyNumberID As Integer,  _
                    ByVal HaiBirthday As Date,  _
                    ByVal HaiKojoKbn As String,  _
                    ByVal HaiRojinKbn As String,  _
                    ByVal HaiRojinResultKbn As String,  _
                    ByVal HaiShogaiKbn As String,  _
                    ByVal HaiKokugaiFuyoKbn As Boolean,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date,  _
                    ByVal HaiDoitsuSeikeiKbn As Boolean) As M_NkyShainHaigushaRow
            Dim rowM_NkyShainHaigushaRow As M_NkyShainHaigushaRow = CType(Me.NewRow,M_NkyShainHaigushaRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, StartYmd, EndYmd, HaiKbn, HaiName, HaiNameFurigana, HaiMyNumberID, HaiBirthday, HaiKojoKbn, HaiRojinKbn, HaiRojinResultKbn, HaiShogaiKbn, HaiKokugaiFuyoKbn, RowVersion, LastUpdateUserID, LastUpdateTime, HaiDoitsuSeikeiKbn}
            rowM_NkyShainHaigushaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShainHaigushaRow)
            Return rowM_NkyShainHaigushaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDKanriIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String) As M_NkyShainHaigushaRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, StartYmd}),M_NkyShainHaigushaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainHaigushaDataTable = CType(MyBase.Clone,M_NkyShainHaigushaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainHaigushaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnHaiKbn = MyBase.Columns("HaiKbn")
            Me.columnHaiName = MyBase.Columns("HaiName")
            Me.columnHaiNameFurigana = MyBase.Columns("HaiNameFurigana")
            Me.columnHaiMyNumberID = MyBase.Columns("HaiMyNumberID")
            Me.columnHaiBirthday = MyBase.Columns("HaiBirthday")
            Me.columnHaiKojoKbn = MyBase.Columns("HaiKojoKbn")
            Me.columnHaiRojinKbn = MyBase.Columns("HaiRojinKbn")
            Me.columnHaiRojinResultKbn = MyBase.Columns("HaiRojinResultKbn")
            Me.columnHaiShogaiKbn = MyBase.Columns("HaiShogaiKbn")
            Me.columnHaiKokugaiFuyoKbn = MyBase.Columns("HaiKokugaiFuyoKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnHaiDoitsuSeikeiKbn = MyBase.Columns("HaiDoitsuSeikeiKbn")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnHaiKbn = New Global.System.Data.DataColumn("HaiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiKbn)
            Me.columnHaiName = New Global.System.Data.DataColumn("HaiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiName)
            Me.columnHaiNameFurigana = New Global.System.Data.DataColumn("HaiNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiNameFurigana)
            Me.columnHaiMyNumberID = New Global.System.Data.DataColumn("HaiMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiMyNumberID)
            Me.columnHaiBirthday = New Global.System.Data.DataColumn("HaiBirthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiBirthday)
            Me.columnHaiKojoKbn = New Global.System.Data.DataColumn("HaiKojoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiKojoKbn)
            Me.columnHaiRojinKbn = New Global.System.Data.DataColumn("HaiRojinKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiRojinKbn)
            Me.columnHaiRojinResultKbn = New Global.System.Data.DataColumn("HaiRojinResultKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiRojinResultKbn)
            Me.columnHaiShogaiKbn = New Global.System.Data.DataColumn("HaiShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiShogaiKbn)
            Me.columnHaiKokugaiFuyoKbn = New Global.System.Data.DataColumn("HaiKokugaiFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiKokugaiFuyoKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnHaiDoitsuSeikeiKbn = New Global.System.Data.DataColumn("HaiDoitsuSeikeiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiDoitsuSeikeiKbn)
            ' The spouse's year-end adjustment flag that the conversion of 2017/12/19 (NkyConvertBusinessLogic.Convert20171219) reads.
            MyBase.Columns.Add(New Global.System.Data.DataColumn("HaiKubunKanri", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.columnStartYmd.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewM_NkyShainHaigushaRow() As M_NkyShainHaigushaRow
            Return CType(Me.NewRow,M_NkyShainHaigushaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainHaigushaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainHaigushaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyShainHaigushaRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHaigushaRowChanged(Me, New M_NkyShainHaigushaRowChangeEvent(CType(e.Row,M_NkyShainHaigushaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyShainHaigushaRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHaigushaRowChanging(Me, New M_NkyShainHaigushaRowChangeEvent(CType(e.Row,M_NkyShainHaigushaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyShainHaigushaRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHaigushaRowDeleted(Me, New M_NkyShainHaigushaRowChangeEvent(CType(e.Row,M_NkyShainHaigushaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyShainHaigushaRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainHaigushaRowDeleting(Me, New M_NkyShainHaigushaRowChangeEvent(CType(e.Row,M_NkyShainHaigushaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyShainHaigushaRow(ByVal row As M_NkyShainHaigushaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShainHaigushaData = New NkyShainHaigushaData()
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
            attribute2.FixedValue = "M_NkyShainHaigushaDataTable"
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
    Public Class M_NkyShainHaigushaRow
        Inherits Global.System.Data.DataRow
        
        Private tableM_NkyShainHaigusha As M_NkyShainHaigushaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainHaigusha = CType(Me.Table,M_NkyShainHaigushaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.JimushoIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.JimushoIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me.NJimushoID)
            End Get
            Set
                Me.NJimushoID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.NaibuIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me.NNaibuID)
            End Get
            Set
                Me.NNaibuID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.KanriIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.KanriIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property KanriID() As Integer
            Get
                Return NullReplace.NInt(Me.NKanriID)
            End Get
            Set
                Me.NKanriID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.StartYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.StartYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property StartYmd() As String
            Get
                Return NullReplace.NStr(Me.NStartYmd)
            End Get
            Set
                Me.NStartYmd = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.EndYmdColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.EndYmdColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property EndYmd() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NEndYmd)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NEndYmd = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me.NHaiKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiName() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiNameColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiNameColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiName() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiName)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiName' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiName = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiNameFuriganaColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiNameFuriganaColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiNameFurigana() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiNameFurigana)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiNameFurigana' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me.NHaiNameFurigana = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiMyNumberID() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiMyNumberIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiMyNumberIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiMyNumberID() As Integer
            Get
                Try 
                    Return NullReplace.NInt(Me.NHaiMyNumberID)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiMyNumberID' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me.NHaiMyNumberID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiBirthday() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiBirthdayColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiBirthdayColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiBirthday() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHaigusha.HaiBirthdayColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiBirthday' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiBirthday = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiKojoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiKojoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiKojoKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiKojoKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiKojoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiKojoKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiRojinKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiRojinKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiRojinKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiRojinKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiRojinKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiRojinKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiRojinKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiRojinResultKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiRojinResultKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiRojinResultKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiRojinResultKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiRojinResultKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiRojinResultKbn' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me.NHaiRojinResultKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiShogaiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiShogaiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiShogaiKbn() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NHaiShogaiKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NHaiShogaiKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiKokugaiFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiKokugaiFuyoKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiKokugaiFuyoKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me.NHaiKokugaiFuyoKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiKokugaiFuyoKbn' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me.NHaiKokugaiFuyoKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.RowVersionColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.RowVersionColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property RowVersion() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHaigusha.RowVersionColumn.ColumnName),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NRowVersion = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateUserID() As String
            Get
                Try 
                    Return NullReplace.NStr(Me.NLastUpdateUserID)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'LastUpdateUserID' の値は DBNull で"& _ 
                            "す。", e)
                End Try
            End Get
            Set
                Me.NLastUpdateUserID = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.LastUpdateTimeColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableM_NkyShainHaigusha.LastUpdateTimeColumn.ColumnName),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me.NLastUpdateTime = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NHaiDoitsuSeikeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainHaigusha.HaiDoitsuSeikeiKbnColumn.ColumnName)
            End Get
            Set
                Me(Me.tableM_NkyShainHaigusha.HaiDoitsuSeikeiKbnColumn.ColumnName) = value
            End Set
        End Property
        
        Public Property HaiDoitsuSeikeiKbn() As Boolean
            Get
                Try 
                    Return NullReplace.NBool(Me.NHaiDoitsuSeikeiKbn)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainHaigusha' にある列 'HaiDoitsuSeikeiKbn' の値は DBNull"& _ 
                            " です。", e)
                End Try
            End Get
            Set
                Me.NHaiDoitsuSeikeiKbn = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.EndYmdColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainHaigusha.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiNameColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiNameNull()
            Me(Me.tableM_NkyShainHaigusha.HaiNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiNameFuriganaColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiNameFuriganaNull()
            Me(Me.tableM_NkyShainHaigusha.HaiNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiMyNumberIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiMyNumberIDNull()
            Me(Me.tableM_NkyShainHaigusha.HaiMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiBirthdayColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiBirthdayNull()
            Me(Me.tableM_NkyShainHaigusha.HaiBirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiKojoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiKojoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiKojoKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiKojoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiRojinKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiRojinKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiRojinKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiRojinKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiRojinResultKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiRojinResultKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiRojinResultKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiRojinResultKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiShogaiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiShogaiKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiKokugaiFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiKokugaiFuyoKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiKokugaiFuyoKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiKokugaiFuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.RowVersionColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainHaigusha.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.LastUpdateUserIDColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainHaigusha.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.LastUpdateTimeColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainHaigusha.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsHaiDoitsuSeikeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainHaigusha.HaiDoitsuSeikeiKbnColumn.ColumnName)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetHaiDoitsuSeikeiKbnNull()
            Me(Me.tableM_NkyShainHaigusha.HaiDoitsuSeikeiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class M_NkyShainHaigushaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As M_NkyShainHaigushaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As M_NkyShainHaigushaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As M_NkyShainHaigushaRow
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

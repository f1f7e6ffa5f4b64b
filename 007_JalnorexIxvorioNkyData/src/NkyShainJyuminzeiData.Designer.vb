Option Strict Off
Option Explicit On

'''<summary>
'''NkyShainJyuminzeiDataクラス
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyShainJyuminzeiData"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class NkyShainJyuminzeiData
    Inherits Global.System.Data.DataSet

    Public Const TypeDataSetId As String = "NkyShainJyuminzeiData"

    Private tableM_NkyShainJyuminzei As M_NkyShainJyuminzeiDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("M_NkyShainJyuminzei")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainJyuminzeiDataTable(ds.Tables("M_NkyShainJyuminzei")))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyShainJyuminzei() As M_NkyShainJyuminzeiDataTable
        Get
            Return Me.tableM_NkyShainJyuminzei
        End Get
    End Property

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

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainJyuminzeiData = CType(MyBase.Clone, NkyShainJyuminzeiData)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyShainJyuminzei")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainJyuminzeiDataTable(ds.Tables("M_NkyShainJyuminzei")))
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
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableM_NkyShainJyuminzei = CType(MyBase.Tables("M_NkyShainJyuminzei"), M_NkyShainJyuminzeiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableM_NkyShainJyuminzei) Is Nothing) Then
                Me.tableM_NkyShainJyuminzei.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableM_NkyShainJyuminzei = New M_NkyShainJyuminzeiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainJyuminzei)
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyShainJyuminzei() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NkyShainJyuminzeiData = New NkyShainJyuminzeiData()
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
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub M_NkyShainJyuminzeiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainJyuminzeiRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class M_NkyShainJyuminzeiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainJyuminzeiRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShichosonCode As Global.System.Data.DataColumn

        Private columnJyuminzeiKojinCode As Global.System.Data.DataColumn

        Private columnJyuminzeiChoshuKbn As Global.System.Data.DataColumn

        Private columnShichosonCodeChangeKbn As Global.System.Data.DataColumn

        Private columnShichosonCodeAfter6 As Global.System.Data.DataColumn

        Private columnJyuminzeiKojinCodeAfter6 As Global.System.Data.DataColumn

        Private columnJyuminzeiChoshuKbnAfter6 As Global.System.Data.DataColumn

        Private columnJyuminzei1 As Global.System.Data.DataColumn

        Private columnJyuminzei2 As Global.System.Data.DataColumn

        Private columnJyuminzei2Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei3 As Global.System.Data.DataColumn

        Private columnJyuminzei3Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei4 As Global.System.Data.DataColumn

        Private columnJyuminzei4Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei5 As Global.System.Data.DataColumn

        Private columnJyuminzei5Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei6 As Global.System.Data.DataColumn

        Private columnJyuminzei7 As Global.System.Data.DataColumn

        Private columnJyuminzei8 As Global.System.Data.DataColumn

        Private columnJyuminzei8Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei9 As Global.System.Data.DataColumn

        Private columnJyuminzei9Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei10 As Global.System.Data.DataColumn

        Private columnJyuminzei10Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei11 As Global.System.Data.DataColumn

        Private columnJyuminzei11Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei12 As Global.System.Data.DataColumn

        Private columnJyuminzei12Kbn As Global.System.Data.DataColumn

        Private columnJyuminzei13 As Global.System.Data.DataColumn

        Private columnJyuminzei13Kbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainJyuminzei"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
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
        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShichosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JyuminzeiKojinCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiKojinCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JyuminzeiChoshuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiChoshuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShichosonCodeChangeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonCodeChangeKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShichosonCodeAfter6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonCodeAfter6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JyuminzeiKojinCodeAfter6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiKojinCodeAfter6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JyuminzeiChoshuKbnAfter6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiChoshuKbnAfter6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei2KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei2Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei3
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei3KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei3Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei4
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei4KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei4Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei5
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei5KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei5Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei6
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei7
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei8
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei8KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei8Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei9
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei9KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei9Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei10
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei10KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei10Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei11
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei11KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei11Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei12
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei12KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei12Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei13
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Jyuminzei13KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzei13Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainJyuminzeiRow
            Get
                Return CType(Me.Rows(index), M_NkyShainJyuminzeiRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainJyuminzeiRowChanging As M_NkyShainJyuminzeiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainJyuminzeiRowChanged As M_NkyShainJyuminzeiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainJyuminzeiRowDeleting As M_NkyShainJyuminzeiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainJyuminzeiRowDeleted As M_NkyShainJyuminzeiRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyShainJyuminzeiRow(ByVal row As M_NkyShainJyuminzeiRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyShainJyuminzeiRow( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KanriID As Integer, _
                    ByVal StartYmd As String, _
                    ByVal EndYmd As String, _
                    ByVal ShichosonCode As String, _
                    ByVal JyuminzeiKojinCode As String, _
                    ByVal JyuminzeiChoshuKbn As String, _
                    ByVal ShichosonCodeChangeKbn As Boolean, _
                    ByVal ShichosonCodeAfter6 As String, _
                    ByVal JyuminzeiKojinCodeAfter6 As String, _
                    ByVal JyuminzeiChoshuKbnAfter6 As String, _
                    ByVal Jyuminzei1 As Decimal, _
                    ByVal Jyuminzei2 As Decimal, _
                    ByVal Jyuminzei2Kbn As Boolean, _
                    ByVal Jyuminzei3 As Decimal, _
                    ByVal Jyuminzei3Kbn As Boolean, _
                    ByVal Jyuminzei4 As Decimal, _
                    ByVal Jyuminzei4Kbn As Boolean, _
                    ByVal Jyuminzei5 As Decimal, _
                    ByVal Jyuminzei5Kbn As Boolean, _
                    ByVal Jyuminzei6 As Decimal, _
                    ByVal Jyuminzei7 As Decimal, _
                    ByVal Jyuminzei8 As Decimal, _
                    ByVal Jyuminzei8Kbn As Boolean, _
                    ByVal Jyuminzei9 As Decimal, _
                    ByVal Jyuminzei9Kbn As Boolean, _
                    ByVal Jyuminzei10 As Decimal, _
                    ByVal Jyuminzei10Kbn As Boolean, _
                    ByVal Jyuminzei11 As Decimal, _
                    ByVal Jyuminzei11Kbn As Boolean, _
                    ByVal Jyuminzei12 As Decimal, _
                    ByVal Jyuminzei12Kbn As Boolean, _
                    ByVal Jyuminzei13 As Decimal, _
                    ByVal Jyuminzei13Kbn As Boolean, _
                    ByVal RowVersion() As Byte, _
                    ByVal LastUpdateUserID As String, _
                    ByVal LastUpdateTime As Date) As M_NkyShainJyuminzeiRow
            Dim rowM_NkyShainJyuminzeiRow As M_NkyShainJyuminzeiRow = CType(Me.NewRow, M_NkyShainJyuminzeiRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShichosonCode, JyuminzeiKojinCode, JyuminzeiChoshuKbn, ShichosonCodeChangeKbn, ShichosonCodeAfter6, JyuminzeiKojinCodeAfter6, JyuminzeiChoshuKbnAfter6, Jyuminzei1, Jyuminzei2, Jyuminzei2Kbn, Jyuminzei3, Jyuminzei3Kbn, Jyuminzei4, Jyuminzei4Kbn, Jyuminzei5, Jyuminzei5Kbn, Jyuminzei6, Jyuminzei7, Jyuminzei8, Jyuminzei8Kbn, Jyuminzei9, Jyuminzei9Kbn, Jyuminzei10, Jyuminzei10Kbn, Jyuminzei11, Jyuminzei11Kbn, Jyuminzei12, Jyuminzei12Kbn, Jyuminzei13, Jyuminzei13Kbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyShainJyuminzeiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShainJyuminzeiRow)
            Return rowM_NkyShainJyuminzeiRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDNaibuIDKanriIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal StartYmd As String) As M_NkyShainJyuminzeiRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, StartYmd}), M_NkyShainJyuminzeiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainJyuminzeiDataTable = CType(MyBase.Clone, M_NkyShainJyuminzeiDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainJyuminzeiDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShichosonCode = MyBase.Columns("ShichosonCode")
            Me.columnJyuminzeiKojinCode = MyBase.Columns("JyuminzeiKojinCode")
            Me.columnJyuminzeiChoshuKbn = MyBase.Columns("JyuminzeiChoshuKbn")
            Me.columnShichosonCodeChangeKbn = MyBase.Columns("ShichosonCodeChangeKbn")
            Me.columnShichosonCodeAfter6 = MyBase.Columns("ShichosonCodeAfter6")
            Me.columnJyuminzeiKojinCodeAfter6 = MyBase.Columns("JyuminzeiKojinCodeAfter6")
            Me.columnJyuminzeiChoshuKbnAfter6 = MyBase.Columns("JyuminzeiChoshuKbnAfter6")
            Me.columnJyuminzei1 = MyBase.Columns("Jyuminzei1")
            Me.columnJyuminzei2 = MyBase.Columns("Jyuminzei2")
            Me.columnJyuminzei2Kbn = MyBase.Columns("Jyuminzei2Kbn")
            Me.columnJyuminzei3 = MyBase.Columns("Jyuminzei3")
            Me.columnJyuminzei3Kbn = MyBase.Columns("Jyuminzei3Kbn")
            Me.columnJyuminzei4 = MyBase.Columns("Jyuminzei4")
            Me.columnJyuminzei4Kbn = MyBase.Columns("Jyuminzei4Kbn")
            Me.columnJyuminzei5 = MyBase.Columns("Jyuminzei5")
            Me.columnJyuminzei5Kbn = MyBase.Columns("Jyuminzei5Kbn")
            Me.columnJyuminzei6 = MyBase.Columns("Jyuminzei6")
            Me.columnJyuminzei7 = MyBase.Columns("Jyuminzei7")
            Me.columnJyuminzei8 = MyBase.Columns("Jyuminzei8")
            Me.columnJyuminzei8Kbn = MyBase.Columns("Jyuminzei8Kbn")
            Me.columnJyuminzei9 = MyBase.Columns("Jyuminzei9")
            Me.columnJyuminzei9Kbn = MyBase.Columns("Jyuminzei9Kbn")
            Me.columnJyuminzei10 = MyBase.Columns("Jyuminzei10")
            Me.columnJyuminzei10Kbn = MyBase.Columns("Jyuminzei10Kbn")
            Me.columnJyuminzei11 = MyBase.Columns("Jyuminzei11")
            Me.columnJyuminzei11Kbn = MyBase.Columns("Jyuminzei11Kbn")
            Me.columnJyuminzei12 = MyBase.Columns("Jyuminzei12")
            Me.columnJyuminzei12Kbn = MyBase.Columns("Jyuminzei12Kbn")
            Me.columnJyuminzei13 = MyBase.Columns("Jyuminzei13")
            Me.columnJyuminzei13Kbn = MyBase.Columns("Jyuminzei13Kbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
            Me.columnShichosonCode = New Global.System.Data.DataColumn("ShichosonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCode)
            Me.columnJyuminzeiKojinCode = New Global.System.Data.DataColumn("JyuminzeiKojinCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzeiKojinCode)
            Me.columnJyuminzeiChoshuKbn = New Global.System.Data.DataColumn("JyuminzeiChoshuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzeiChoshuKbn)
            Me.columnShichosonCodeChangeKbn = New Global.System.Data.DataColumn("ShichosonCodeChangeKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCodeChangeKbn)
            Me.columnShichosonCodeAfter6 = New Global.System.Data.DataColumn("ShichosonCodeAfter6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCodeAfter6)
            Me.columnJyuminzeiKojinCodeAfter6 = New Global.System.Data.DataColumn("JyuminzeiKojinCodeAfter6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzeiKojinCodeAfter6)
            Me.columnJyuminzeiChoshuKbnAfter6 = New Global.System.Data.DataColumn("JyuminzeiChoshuKbnAfter6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzeiChoshuKbnAfter6)
            Me.columnJyuminzei1 = New Global.System.Data.DataColumn("Jyuminzei1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei1)
            Me.columnJyuminzei2 = New Global.System.Data.DataColumn("Jyuminzei2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei2)
            Me.columnJyuminzei2Kbn = New Global.System.Data.DataColumn("Jyuminzei2Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei2Kbn)
            Me.columnJyuminzei3 = New Global.System.Data.DataColumn("Jyuminzei3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei3)
            Me.columnJyuminzei3Kbn = New Global.System.Data.DataColumn("Jyuminzei3Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei3Kbn)
            Me.columnJyuminzei4 = New Global.System.Data.DataColumn("Jyuminzei4", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei4)
            Me.columnJyuminzei4Kbn = New Global.System.Data.DataColumn("Jyuminzei4Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei4Kbn)
            Me.columnJyuminzei5 = New Global.System.Data.DataColumn("Jyuminzei5", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei5)
            Me.columnJyuminzei5Kbn = New Global.System.Data.DataColumn("Jyuminzei5Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei5Kbn)
            Me.columnJyuminzei6 = New Global.System.Data.DataColumn("Jyuminzei6", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei6)
            Me.columnJyuminzei7 = New Global.System.Data.DataColumn("Jyuminzei7", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei7)
            Me.columnJyuminzei8 = New Global.System.Data.DataColumn("Jyuminzei8", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei8)
            Me.columnJyuminzei8Kbn = New Global.System.Data.DataColumn("Jyuminzei8Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei8Kbn)
            Me.columnJyuminzei9 = New Global.System.Data.DataColumn("Jyuminzei9", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei9)
            Me.columnJyuminzei9Kbn = New Global.System.Data.DataColumn("Jyuminzei9Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei9Kbn)
            Me.columnJyuminzei10 = New Global.System.Data.DataColumn("Jyuminzei10", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei10)
            Me.columnJyuminzei10Kbn = New Global.System.Data.DataColumn("Jyuminzei10Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei10Kbn)
            Me.columnJyuminzei11 = New Global.System.Data.DataColumn("Jyuminzei11", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei11)
            Me.columnJyuminzei11Kbn = New Global.System.Data.DataColumn("Jyuminzei11Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei11Kbn)
            Me.columnJyuminzei12 = New Global.System.Data.DataColumn("Jyuminzei12", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei12)
            Me.columnJyuminzei12Kbn = New Global.System.Data.DataColumn("Jyuminzei12Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei12Kbn)
            Me.columnJyuminzei13 = New Global.System.Data.DataColumn("Jyuminzei13", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei13)
            Me.columnJyuminzei13Kbn = New Global.System.Data.DataColumn("Jyuminzei13Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJyuminzei13Kbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, True))
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyShainJyuminzeiRow() As M_NkyShainJyuminzeiRow
            Return CType(Me.NewRow, M_NkyShainJyuminzeiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainJyuminzeiRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainJyuminzeiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyShainJyuminzeiRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainJyuminzeiRowChanged(Me, New M_NkyShainJyuminzeiRowChangeEvent(CType(e.Row, M_NkyShainJyuminzeiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyShainJyuminzeiRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainJyuminzeiRowChanging(Me, New M_NkyShainJyuminzeiRowChangeEvent(CType(e.Row, M_NkyShainJyuminzeiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyShainJyuminzeiRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainJyuminzeiRowDeleted(Me, New M_NkyShainJyuminzeiRowChangeEvent(CType(e.Row, M_NkyShainJyuminzeiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyShainJyuminzeiRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainJyuminzeiRowDeleting(Me, New M_NkyShainJyuminzeiRowChangeEvent(CType(e.Row, M_NkyShainJyuminzeiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyShainJyuminzeiRow(ByVal row As M_NkyShainJyuminzeiRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShainJyuminzeiData = New NkyShainJyuminzeiData()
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
            attribute2.FixedValue = "M_NkyShainJyuminzeiDataTable"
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
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    Partial Public Class M_NkyShainJyuminzeiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainJyuminzei As M_NkyShainJyuminzeiDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainJyuminzei = CType(Me.Table, M_NkyShainJyuminzeiDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainJyuminzei.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainJyuminzei.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainJyuminzei.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainJyuminzei.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShichosonCode() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonCode() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'ShichosonCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzeiKojinCode() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiKojinCode() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'JyuminzeiKojinCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzeiChoshuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiChoshuKbn() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'JyuminzeiChoshuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShichosonCodeChangeKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonCodeChangeKbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'ShichosonCodeChangeKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShichosonCodeAfter6() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonCodeAfter6() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'ShichosonCodeAfter6' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzeiKojinCodeAfter6() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiKojinCodeAfter6() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'JyuminzeiKojinCodeAfter6' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzeiChoshuKbnAfter6() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName) = value
            End Set
        End Property

        Public Property JyuminzeiChoshuKbnAfter6() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'JyuminzeiChoshuKbnAfter6' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei1() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei1() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei1' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei2() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei2() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei2Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei2Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei2Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei3() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei3() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei3' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei3Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei3Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei3Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei4() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei4() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei4' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei4Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei4Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei4Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei5() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei5() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei5' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei5Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei5Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei5Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei6() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei6() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei6' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei7() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei7() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei7' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei8() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei8() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei8' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei8Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei8Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei8Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei9() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei9() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei9' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei9Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei9Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei9Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei10() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei10() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei10' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei10Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei10Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei10Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei11() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei11() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei11' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei11Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei11Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei11Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei12() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei12() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei12' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei12Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei12Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei12Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei13() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei13() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei13' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJyuminzei13Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property Jyuminzei13Kbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'Jyuminzei13Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainJyuminzei' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainJyuminzei.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShichosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShichosonCodeNull()
            Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzeiKojinCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzeiKojinCodeNull()
            Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzeiChoshuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzeiChoshuKbnNull()
            Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShichosonCodeChangeKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShichosonCodeChangeKbnNull()
            Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeChangeKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShichosonCodeAfter6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShichosonCodeAfter6Null()
            Me(Me.tableM_NkyShainJyuminzei.ShichosonCodeAfter6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzeiKojinCodeAfter6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzeiKojinCodeAfter6Null()
            Me(Me.tableM_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzeiChoshuKbnAfter6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzeiChoshuKbnAfter6Null()
            Me(Me.tableM_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei1Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei2Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei2KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei2KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei2KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei3Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei3Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei3KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei3KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei3KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei4Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei4Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei4KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei4KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei4KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei5Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei5Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei5KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei5KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei5KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei6Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei6Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei7Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei7Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei7Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei8Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei8Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei8KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei8KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei8KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei9Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei9Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei9KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei9KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei9KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei10Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei10Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei10KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei10KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei10KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei11Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei11Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei11KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei11KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei11KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei12Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei12Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei12KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei12KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei12KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei13Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei13Null()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsJyuminzei13KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetJyuminzei13KbnNull()
            Me(Me.tableM_NkyShainJyuminzei.Jyuminzei13KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainJyuminzei.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainJyuminzei.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainJyuminzei.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyShainJyuminzeiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainJyuminzeiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As M_NkyShainJyuminzeiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyShainJyuminzeiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

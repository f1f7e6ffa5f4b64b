'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyShainFuyoshaData"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class NkyShainFuyoshaData
    Inherits Global.System.Data.DataSet

    Public Const TypeDataSetId As String = "NkyShainFuyoshaData"

    Private tableM_NkyShainFuyosha As M_NkyShainFuyoshaDataTable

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
    Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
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
            If (Not (ds.Tables("M_NkyShainFuyosha")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainFuyoshaDataTable(ds.Tables("M_NkyShainFuyosha")))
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
    Public ReadOnly Property M_NkyShainFuyosha() As M_NkyShainFuyoshaDataTable
        Get
            Return Me.tableM_NkyShainFuyosha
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
        Set(value As Global.System.Data.SchemaSerializationMode)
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
        Dim cln As NkyShainFuyoshaData = CType(MyBase.Clone, NkyShainFuyoshaData)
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
    Protected Overrides Sub ReadXmlSerializable(reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyShainFuyosha")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainFuyoshaDataTable(ds.Tables("M_NkyShainFuyosha")))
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
    Friend Overloads Sub InitVars(initTable As Boolean)
        Me.tableM_NkyShainFuyosha = CType(MyBase.Tables("M_NkyShainFuyosha"), M_NkyShainFuyoshaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableM_NkyShainFuyosha) Is Nothing) Then
                Me.tableM_NkyShainFuyosha.InitVars()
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
        Me.tableM_NkyShainFuyosha = New M_NkyShainFuyoshaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainFuyosha)
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyShainFuyosha() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(sender As Object, e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NkyShainFuyoshaData = New NkyShainFuyoshaData()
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
    Public Delegate Sub M_NkyShainFuyoshaRowChangeEventHandler(sender As Object, e As M_NkyShainFuyoshaRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class M_NkyShainFuyoshaDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainFuyoshaRow)

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnFuyoID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnFuyoName As Global.System.Data.DataColumn

        Private columnFuyoNameFurigana As Global.System.Data.DataColumn

        Private columnFuyoZokugaraCode As Global.System.Data.DataColumn

        Private columnFuyoMyNumberID As Global.System.Data.DataColumn

        Private columnFuyoZokugara As Global.System.Data.DataColumn

        Private columnFuyoBirthday As Global.System.Data.DataColumn

        Private columnFuyoKbn As Global.System.Data.DataColumn

        Private columnFuyoResultKbn As Global.System.Data.DataColumn

        Private columnFuyoDokyoKbn As Global.System.Data.DataColumn

        Private columnFuyoShogaiKbn As Global.System.Data.DataColumn

        Private columnFuyoKokugaiFuyoKbn As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldBit As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldInt As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldDecimal As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldChar As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldVachar As Global.System.Data.DataColumn

        Private columnFuyoInfoYobiFieldDatetime As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnFuyoSeikeiIchiJijitsu As Global.System.Data.DataColumn

        Private columnFuyoKokugai30or70Kbn As Global.System.Data.DataColumn

        Private columnFuyoKokugaiRyugakuKbn As Global.System.Data.DataColumn

        Private columnFuyoKokugaiShogaiKbn As Global.System.Data.DataColumn

        Private columnFuyoKokugaiShikyu38Kbn As Global.System.Data.DataColumn

        Private columnFuyoTokuteiSpecialKojoKbn As Global.System.Data.DataColumn

        Private columnFuyoShotokuGaku As Global.System.Data.DataColumn

        Private columnFuyoShotokuGakuRange As Global.System.Data.DataColumn

        Private columnFuyoTokuteiSpecialKojoGaku As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainFuyosha"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(table As Global.System.Data.DataTable)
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
        Protected Sub New(info As Global.System.Runtime.Serialization.SerializationInfo, context As Global.System.Runtime.Serialization.StreamingContext)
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
        Public ReadOnly Property FuyoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoID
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
        Public ReadOnly Property FuyoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoNameFurigana
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoZokugaraCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoZokugaraCode
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoMyNumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoMyNumberID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoZokugaraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoZokugara
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoBirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoBirthday
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoResultKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoResultKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoDokyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoDokyoKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShogaiKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKokugaiFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugaiFuyoKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldBit
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldInt
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldDecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldDecimal
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldChar
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldVacharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldVachar
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoInfoYobiFieldDatetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoInfoYobiFieldDatetime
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoSeikeiIchiJijitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoSeikeiIchiJijitsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKokugai30or70KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugai30or70Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKokugaiRyugakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugaiRyugakuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKokugaiShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugaiShogaiKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoKokugaiShikyu38KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoKokugaiShikyu38Kbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTokuteiSpecialKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteiSpecialKojoKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShotokuGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShotokuGaku
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoShotokuGakuRangeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoShotokuGakuRange
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyoTokuteiSpecialKojoGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteiSpecialKojoGaku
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
        Public Default ReadOnly Property Item(index As Integer) As M_NkyShainFuyoshaRow
            Get
                Return CType(Me.Rows(index), M_NkyShainFuyoshaRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoshaRowChanging As M_NkyShainFuyoshaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoshaRowChanged As M_NkyShainFuyoshaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoshaRowDeleting As M_NkyShainFuyoshaRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainFuyoshaRowDeleted As M_NkyShainFuyoshaRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyShainFuyoshaRow(row As M_NkyShainFuyoshaRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyShainFuyoshaRow(JimushoID As String, NaibuID As Integer, KanriID As Integer, FuyoID As Integer, StartYmd As String, EndYmd As String, FuyoName As String, FuyoNameFurigana As String, FuyoZokugaraCode As String, FuyoMyNumberID As Integer, FuyoZokugara As String, FuyoBirthday As Date, FuyoKbn As String, FuyoResultKbn As String, FuyoDokyoKbn As String, FuyoShogaiKbn As String, FuyoKokugaiFuyoKbn As String, FuyoInfoYobiFieldBit As Boolean, FuyoInfoYobiFieldInt As Integer, FuyoInfoYobiFieldDecimal As Decimal, FuyoInfoYobiFieldChar As String, FuyoInfoYobiFieldVachar As String, FuyoInfoYobiFieldDatetime As Date, RowVersion() As Byte, LastUpdateUserID As String, LastUpdateTime As Date, FuyoSeikeiIchiJijitsu As Decimal, FuyoKokugai30or70Kbn As Boolean, FuyoKokugaiRyugakuKbn As Boolean, FuyoKokugaiShogaiKbn As Boolean, FuyoKokugaiShikyu38Kbn As Boolean, FuyoTokuteiSpecialKojoKbn As Boolean, FuyoShotokuGaku As Decimal, FuyoShotokuGakuRange As Integer, FuyoTokuteiSpecialKojoGaku As Decimal) As M_NkyShainFuyoshaRow
            Dim rowM_NkyShainFuyoshaRow As M_NkyShainFuyoshaRow = CType(Me.NewRow, M_NkyShainFuyoshaRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, FuyoID, StartYmd, EndYmd, FuyoName, FuyoNameFurigana, FuyoZokugaraCode, FuyoMyNumberID, FuyoZokugara, FuyoBirthday, FuyoKbn, FuyoResultKbn, FuyoDokyoKbn, FuyoShogaiKbn, FuyoKokugaiFuyoKbn, FuyoInfoYobiFieldBit, FuyoInfoYobiFieldInt, FuyoInfoYobiFieldDecimal, FuyoInfoYobiFieldChar, FuyoInfoYobiFieldVachar, FuyoInfoYobiFieldDatetime, RowVersion, LastUpdateUserID, LastUpdateTime, FuyoSeikeiIchiJijitsu, FuyoKokugai30or70Kbn, FuyoKokugaiRyugakuKbn, FuyoKokugaiShogaiKbn, FuyoKokugaiShikyu38Kbn, FuyoTokuteiSpecialKojoKbn, FuyoShotokuGaku, FuyoShotokuGakuRange, FuyoTokuteiSpecialKojoGaku}
            rowM_NkyShainFuyoshaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShainFuyoshaRow)
            Return rowM_NkyShainFuyoshaRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDNaibuIDKanriIDFuyoIDStartYmd(JimushoID As String, NaibuID As Integer, KanriID As Integer, FuyoID As Integer, StartYmd As String) As M_NkyShainFuyoshaRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, FuyoID, StartYmd}), M_NkyShainFuyoshaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainFuyoshaDataTable = CType(MyBase.Clone, M_NkyShainFuyoshaDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainFuyoshaDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnFuyoID = MyBase.Columns("FuyoID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnFuyoName = MyBase.Columns("FuyoName")
            Me.columnFuyoNameFurigana = MyBase.Columns("FuyoNameFurigana")
            Me.columnFuyoZokugaraCode = MyBase.Columns("FuyoZokugaraCode")
            Me.columnFuyoMyNumberID = MyBase.Columns("FuyoMyNumberID")
            Me.columnFuyoZokugara = MyBase.Columns("FuyoZokugara")
            Me.columnFuyoBirthday = MyBase.Columns("FuyoBirthday")
            Me.columnFuyoKbn = MyBase.Columns("FuyoKbn")
            Me.columnFuyoResultKbn = MyBase.Columns("FuyoResultKbn")
            Me.columnFuyoDokyoKbn = MyBase.Columns("FuyoDokyoKbn")
            Me.columnFuyoShogaiKbn = MyBase.Columns("FuyoShogaiKbn")
            Me.columnFuyoKokugaiFuyoKbn = MyBase.Columns("FuyoKokugaiFuyoKbn")
            Me.columnFuyoInfoYobiFieldBit = MyBase.Columns("FuyoInfoYobiFieldBit")
            Me.columnFuyoInfoYobiFieldInt = MyBase.Columns("FuyoInfoYobiFieldInt")
            Me.columnFuyoInfoYobiFieldDecimal = MyBase.Columns("FuyoInfoYobiFieldDecimal")
            Me.columnFuyoInfoYobiFieldChar = MyBase.Columns("FuyoInfoYobiFieldChar")
            Me.columnFuyoInfoYobiFieldVachar = MyBase.Columns("FuyoInfoYobiFieldVachar")
            Me.columnFuyoInfoYobiFieldDatetime = MyBase.Columns("FuyoInfoYobiFieldDatetime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnFuyoSeikeiIchiJijitsu = MyBase.Columns("FuyoSeikeiIchiJijitsu")
            Me.columnFuyoKokugai30or70Kbn = MyBase.Columns("FuyoKokugai30or70Kbn")
            Me.columnFuyoKokugaiRyugakuKbn = MyBase.Columns("FuyoKokugaiRyugakuKbn")
            Me.columnFuyoKokugaiShogaiKbn = MyBase.Columns("FuyoKokugaiShogaiKbn")
            Me.columnFuyoKokugaiShikyu38Kbn = MyBase.Columns("FuyoKokugaiShikyu38Kbn")
            Me.columnFuyoTokuteiSpecialKojoKbn = MyBase.Columns("FuyoTokuteiSpecialKojoKbn")
            Me.columnFuyoShotokuGaku = MyBase.Columns("FuyoShotokuGaku")
            Me.columnFuyoShotokuGakuRange = MyBase.Columns("FuyoShotokuGakuRange")
            Me.columnFuyoTokuteiSpecialKojoGaku = MyBase.Columns("FuyoTokuteiSpecialKojoGaku")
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
            Me.columnFuyoID = New Global.System.Data.DataColumn("FuyoID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnFuyoName = New Global.System.Data.DataColumn("FuyoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoName)
            Me.columnFuyoNameFurigana = New Global.System.Data.DataColumn("FuyoNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoNameFurigana)
            Me.columnFuyoZokugaraCode = New Global.System.Data.DataColumn("FuyoZokugaraCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoZokugaraCode)
            Me.columnFuyoMyNumberID = New Global.System.Data.DataColumn("FuyoMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoMyNumberID)
            Me.columnFuyoZokugara = New Global.System.Data.DataColumn("FuyoZokugara", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoZokugara)
            Me.columnFuyoBirthday = New Global.System.Data.DataColumn("FuyoBirthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoBirthday)
            Me.columnFuyoKbn = New Global.System.Data.DataColumn("FuyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKbn)
            Me.columnFuyoResultKbn = New Global.System.Data.DataColumn("FuyoResultKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoResultKbn)
            Me.columnFuyoDokyoKbn = New Global.System.Data.DataColumn("FuyoDokyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoDokyoKbn)
            Me.columnFuyoShogaiKbn = New Global.System.Data.DataColumn("FuyoShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShogaiKbn)
            Me.columnFuyoKokugaiFuyoKbn = New Global.System.Data.DataColumn("FuyoKokugaiFuyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugaiFuyoKbn)
            Me.columnFuyoInfoYobiFieldBit = New Global.System.Data.DataColumn("FuyoInfoYobiFieldBit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldBit)
            Me.columnFuyoInfoYobiFieldInt = New Global.System.Data.DataColumn("FuyoInfoYobiFieldInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldInt)
            Me.columnFuyoInfoYobiFieldDecimal = New Global.System.Data.DataColumn("FuyoInfoYobiFieldDecimal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldDecimal)
            Me.columnFuyoInfoYobiFieldChar = New Global.System.Data.DataColumn("FuyoInfoYobiFieldChar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldChar)
            Me.columnFuyoInfoYobiFieldVachar = New Global.System.Data.DataColumn("FuyoInfoYobiFieldVachar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldVachar)
            Me.columnFuyoInfoYobiFieldDatetime = New Global.System.Data.DataColumn("FuyoInfoYobiFieldDatetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoInfoYobiFieldDatetime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnFuyoSeikeiIchiJijitsu = New Global.System.Data.DataColumn("FuyoSeikeiIchiJijitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoSeikeiIchiJijitsu)
            Me.columnFuyoKokugai30or70Kbn = New Global.System.Data.DataColumn("FuyoKokugai30or70Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugai30or70Kbn)
            Me.columnFuyoKokugaiRyugakuKbn = New Global.System.Data.DataColumn("FuyoKokugaiRyugakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugaiRyugakuKbn)
            Me.columnFuyoKokugaiShogaiKbn = New Global.System.Data.DataColumn("FuyoKokugaiShogaiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugaiShogaiKbn)
            Me.columnFuyoKokugaiShikyu38Kbn = New Global.System.Data.DataColumn("FuyoKokugaiShikyu38Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoKokugaiShikyu38Kbn)
            Me.columnFuyoTokuteiSpecialKojoKbn = New Global.System.Data.DataColumn("FuyoTokuteiSpecialKojoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteiSpecialKojoKbn)
            Me.columnFuyoShotokuGaku = New Global.System.Data.DataColumn("FuyoShotokuGaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShotokuGaku)
            Me.columnFuyoShotokuGakuRange = New Global.System.Data.DataColumn("FuyoShotokuGakuRange", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoShotokuGakuRange)
            Me.columnFuyoTokuteiSpecialKojoGaku = New Global.System.Data.DataColumn("FuyoTokuteiSpecialKojoGaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteiSpecialKojoGaku)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnFuyoID, Me.columnStartYmd}, True))
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            Me.columnFuyoID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyShainFuyoshaRow() As M_NkyShainFuyoshaRow
            Return CType(Me.NewRow, M_NkyShainFuyoshaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainFuyoshaRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainFuyoshaRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainFuyoshaRowChanged(Me, New M_NkyShainFuyoshaRowChangeEvent(CType(e.Row, M_NkyShainFuyoshaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainFuyoshaRowChanging(Me, New M_NkyShainFuyoshaRowChangeEvent(CType(e.Row, M_NkyShainFuyoshaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainFuyoshaRowDeleted(Me, New M_NkyShainFuyoshaRowChangeEvent(CType(e.Row, M_NkyShainFuyoshaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainFuyoshaRowDeleting(Me, New M_NkyShainFuyoshaRowChangeEvent(CType(e.Row, M_NkyShainFuyoshaRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyShainFuyoshaRow(row As M_NkyShainFuyoshaRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShainFuyoshaData = New NkyShainFuyoshaData()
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
            attribute2.FixedValue = "M_NkyShainFuyoshaDataTable"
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
    Public Class M_NkyShainFuyoshaRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainFuyosha As M_NkyShainFuyoshaDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainFuyosha = CType(Me.Table, M_NkyShainFuyoshaDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.JimushoIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.JimushoIDColumn.ColumnName))
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.NaibuIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.NaibuIDColumn.ColumnName))
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.KanriIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.KanriIDColumn.ColumnName))
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.FuyoIDColumn.ColumnName))
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.FuyoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.StartYmdColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.StartYmdColumn.ColumnName))
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoName() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoName() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoName' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoNameFurigana() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoNameFurigana' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoZokugaraCode() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoZokugaraCode() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoZokugaraCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoMyNumberID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoMyNumberID() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoMyNumberID' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoZokugara() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoZokugara() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoZokugara' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoBirthday() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoBirthday() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoBirthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Date)
                Me(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoResultKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoResultKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoResultKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoDokyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoDokyoKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoDokyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShogaiKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKokugaiFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKokugaiFuyoKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKokugaiFuyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldBit() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldBit() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldBit' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldInt() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldInt() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldInt' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldDecimal() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldDecimal' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldChar() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldChar() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldChar' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldVachar() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldVachar() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldVachar' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoInfoYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoInfoYobiFieldDatetime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoInfoYobiFieldDatetime' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Date)
                Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Byte())
                Me(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As String)
                Me(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Date)
                Me(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoSeikeiIchiJijitsu() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoSeikeiIchiJijitsu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoSeikeiIchiJijitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKokugai30or70Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKokugai30or70Kbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKokugai30or70Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKokugaiRyugakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKokugaiRyugakuKbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKokugaiRyugakuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKokugaiShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKokugaiShogaiKbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKokugaiShogaiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoKokugaiShikyu38Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoKokugaiShikyu38Kbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoKokugaiShikyu38Kbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTokuteiSpecialKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTokuteiSpecialKojoKbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoTokuteiSpecialKojoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Boolean)
                Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShotokuGaku() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShotokuGaku() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoShotokuGaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoShotokuGakuRange() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoShotokuGakuRange() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoShotokuGakuRange' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Integer)
                Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyoTokuteiSpecialKojoGaku() As Object
            Get
                Return Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName)
            End Get
            Set(value As Object)
                Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property FuyoTokuteiSpecialKojoGaku() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainFuyosha' にある列 'FuyoTokuteiSpecialKojoGaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(value As Decimal)
                Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainFuyosha.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoNameNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoNameFuriganaNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoZokugaraCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoZokugaraCodeNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoMyNumberIDNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoZokugaraNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoZokugaraNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoZokugaraColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoBirthdayNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoBirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoResultKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoResultKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoResultKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoDokyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoDokyoKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoDokyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShogaiKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKokugaiFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKokugaiFuyoKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiFuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldBitNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldBitNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldBitColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldIntNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldIntNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldIntColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldDecimalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldDecimalNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDecimalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldCharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldCharNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldCharColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldVacharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldVacharNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldVacharColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoInfoYobiFieldDatetimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoInfoYobiFieldDatetimeNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoInfoYobiFieldDatetimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainFuyosha.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainFuyosha.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainFuyosha.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoSeikeiIchiJijitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoSeikeiIchiJijitsuNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoSeikeiIchiJijitsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKokugai30or70KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKokugai30or70KbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKokugai30or70KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKokugaiRyugakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKokugaiRyugakuKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiRyugakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKokugaiShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKokugaiShogaiKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoKokugaiShikyu38KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoKokugaiShikyu38KbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoKokugaiShikyu38KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTokuteiSpecialKojoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTokuteiSpecialKojoKbnNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShotokuGakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShotokuGakuNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoShotokuGakuRangeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoShotokuGakuRangeNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoShotokuGakuRangeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyoTokuteiSpecialKojoGakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyoTokuteiSpecialKojoGakuNull()
            Me(Me.tableM_NkyShainFuyosha.FuyoTokuteiSpecialKojoGakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyShainFuyoshaRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainFuyoshaRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(row As M_NkyShainFuyoshaRow, action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyShainFuyoshaRow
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

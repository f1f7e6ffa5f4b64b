<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 System.Xml.Serialization.XmlRootAttribute("NkyKyuyoTankaData"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class NkyKyuyoTankaData
    Inherits System.Data.DataSet

    Public Const TypeDataSetId As String = "NkyKyuyoTankaData"

    Private tableM_NkyKyuyoTanka As M_NkyKyuyoTankaDataTable

    Private _schemaSerializationMode As System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("M_NkyKyuyoTanka")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyKyuyoTankaDataTable(ds.Tables("M_NkyKyuyoTanka")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKyuyoTanka() As M_NkyKyuyoTankaDataTable
        Get
            Return Me.tableM_NkyKyuyoTanka
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.BrowsableAttribute(True), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As NkyKyuyoTankaData = CType(MyBase.Clone, NkyKyuyoTankaData)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As System.Data.DataSet = New System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("M_NkyKyuyoTanka")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyKyuyoTankaDataTable(ds.Tables("M_NkyKyuyoTanka")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableM_NkyKyuyoTanka = CType(MyBase.Tables("M_NkyKyuyoTanka"), M_NkyKyuyoTankaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableM_NkyKyuyoTanka) Is Nothing) Then
                Me.tableM_NkyKyuyoTanka.InitVars()
            End If
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoTankaData"
        Me.Prefix = ""
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableM_NkyKyuyoTanka = New M_NkyKyuyoTankaDataTable()
        MyBase.Tables.Add(Me.tableM_NkyKyuyoTanka)
        Me.CaseSensitive = True
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyKyuyoTanka() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
        Dim ds As NkyKyuyoTankaData = New NkyKyuyoTankaData()
        Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
        Dim any As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
            Try
                Dim schema As System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))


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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub M_NkyKyuyoTankaRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoTankaRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Serializable(), _
     System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class M_NkyKyuyoTankaDataTable
        Inherits System.Data.TypedTableBase(Of M_NkyKyuyoTankaRow)

        Private columnJimushoID As DataColumn

        Private columnNaibuID As DataColumn

        Private columnKoumokuKbn As DataColumn

        Private columnKoumokuID As DataColumn

        Private columnStartYmd As DataColumn

        Private columnEndYmd As DataColumn

        Private columnKoumokuName As DataColumn

        Private columnKoumokuUseFlg As DataColumn

        Private columnKoumokuZokuseiCode As DataColumn

        Private columnHikazei As DataColumn

        Private columnKeisanShikiUseFlg As DataColumn

        Private columnKeisanLevel As DataColumn

        Private columnShoteiRoudouKbn As DataColumn

        Private columnShoteiRoudouKbn2 As DataColumn

        Private columnShoteiRoudouKbn3 As DataColumn

        Private columnShoteiRoudouKbn4 As DataColumn

        Private columnShoteiRoudouKbn5 As DataColumn

        Private columnShoteiRoudouKbn6 As DataColumn

        Private columnShoteiRoudouKbn7 As DataColumn

        Private columnWarimashiRitsu As DataColumn

        Private columnMaeTankaHasuShoriTanni As DataColumn

        Private columnMaeTankaHasuShoriKbn As DataColumn

        Private columnTankaHasuShoriTanni As DataColumn

        Private columnTankaHasuShoriKbn As DataColumn

        Private columnShikyuSentakuKbn As DataColumn

        Private columnHyojiJunjo As DataColumn

        Private columnRowVersion As DataColumn

        Private columnLastUpdateUserID As DataColumn

        Private columnLastUpdateTime As DataColumn

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyKyuyoTanka"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As DataTable)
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

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuKbnColumn() As DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuIDColumn() As DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuNameColumn() As DataColumn
            Get
                Return Me.columnKoumokuName
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuUseFlgColumn() As DataColumn
            Get
                Return Me.columnKoumokuUseFlg
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KoumokuZokuseiCodeColumn() As DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HikazeiColumn() As DataColumn
            Get
                Return Me.columnHikazei
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KeisanShikiUseFlgColumn() As DataColumn
            Get
                Return Me.columnKeisanShikiUseFlg
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KeisanLevelColumn() As DataColumn
            Get
                Return Me.columnKeisanLevel
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbnColumn() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn2Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn2
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn3Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn3
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn4Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn4
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn5Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn5
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn6Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn6
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoteiRoudouKbn7Column() As DataColumn
            Get
                Return Me.columnShoteiRoudouKbn7
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property WarimashiRitsuColumn() As DataColumn
            Get
                Return Me.columnWarimashiRitsu
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MaeTankaHasuShoriTanniColumn() As DataColumn
            Get
                Return Me.columnMaeTankaHasuShoriTanni
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property MaeTankaHasuShoriKbnColumn() As DataColumn
            Get
                Return Me.columnMaeTankaHasuShoriKbn
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TankaHasuShoriTanniColumn() As DataColumn
            Get
                Return Me.columnTankaHasuShoriTanni
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TankaHasuShoriKbnColumn() As DataColumn
            Get
                Return Me.columnTankaHasuShoriKbn
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShikyuSentakuKbnColumn() As DataColumn
            Get
                Return Me.columnShikyuSentakuKbn
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HyojiJunjoColumn() As DataColumn
            Get
                Return Me.columnHyojiJunjo
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoTankaRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoTankaRow)
            End Get
        End Property

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyKyuyoTankaRowChanging As M_NkyKyuyoTankaRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyKyuyoTankaRowChanged As M_NkyKyuyoTankaRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyKyuyoTankaRowDeleting As M_NkyKyuyoTankaRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyKyuyoTankaRowDeleted As M_NkyKyuyoTankaRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyKyuyoTankaRow(ByVal row As M_NkyKyuyoTankaRow)
            Me.Rows.Add(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyKyuyoTankaRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal KoumokuName As String, ByVal KoumokuUseFlg As Boolean, ByVal KoumokuZokuseiCode As String, ByVal Hikazei As Decimal, ByVal KeisanShikiUseFlg As Boolean, ByVal KeisanLevel As Integer, ByVal ShoteiRoudouKbn As String, ByVal ShoteiRoudouKbn2 As String, ByVal ShoteiRoudouKbn3 As String, ByVal ShoteiRoudouKbn4 As String, ByVal ShoteiRoudouKbn5 As String, ByVal ShoteiRoudouKbn6 As String, ByVal ShoteiRoudouKbn7 As String, ByVal WarimashiRitsu As Decimal, ByVal MaeTankaHasuShoriTanni As String, ByVal MaeTankaHasuShoriKbn As String, ByVal TankaHasuShoriTanni As String, ByVal TankaHasuShoriKbn As String, ByVal ShikyuSentakuKbn As String, ByVal HyojiJunjo As Integer, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyKyuyoTankaRow
            Dim rowM_NkyKyuyoTankaRow As M_NkyKyuyoTankaRow = CType(Me.NewRow, M_NkyKyuyoTankaRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd, _
                    EndYmd, KoumokuName, KoumokuUseFlg, KoumokuZokuseiCode, Hikazei, _
                    KeisanShikiUseFlg, KeisanLevel, ShoteiRoudouKbn, ShoteiRoudouKbn2, ShoteiRoudouKbn3, _
                    ShoteiRoudouKbn4, ShoteiRoudouKbn5, ShoteiRoudouKbn6, ShoteiRoudouKbn7, WarimashiRitsu, _
                    MaeTankaHasuShoriTanni, MaeTankaHasuShoriKbn, TankaHasuShoriTanni, TankaHasuShoriKbn, ShikyuSentakuKbn, _
                    HyojiJunjo, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyKyuyoTankaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyKyuyoTankaRow)
            Return rowM_NkyKyuyoTankaRow
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDNaibuIDKoumokuKbnKoumokuIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal StartYmd As String) As M_NkyKyuyoTankaRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd}), M_NkyKyuyoTankaRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            Dim cln As M_NkyKyuyoTankaDataTable = CType(MyBase.Clone, M_NkyKyuyoTankaDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKyuyoTankaDataTable()
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoumokuName = MyBase.Columns("KoumokuName")
            Me.columnKoumokuUseFlg = MyBase.Columns("KoumokuUseFlg")
            Me.columnKoumokuZokuseiCode = MyBase.Columns("KoumokuZokuseiCode")
            Me.columnHikazei = MyBase.Columns("Hikazei")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
            Me.columnKeisanLevel = MyBase.Columns("KeisanLevel")
            Me.columnShoteiRoudouKbn = MyBase.Columns("ShoteiRoudouKbn")
            Me.columnShoteiRoudouKbn2 = MyBase.Columns("ShoteiRoudouKbn2")
            Me.columnShoteiRoudouKbn3 = MyBase.Columns("ShoteiRoudouKbn3")
            Me.columnShoteiRoudouKbn4 = MyBase.Columns("ShoteiRoudouKbn4")
            Me.columnShoteiRoudouKbn5 = MyBase.Columns("ShoteiRoudouKbn5")
            Me.columnShoteiRoudouKbn6 = MyBase.Columns("ShoteiRoudouKbn6")
            Me.columnShoteiRoudouKbn7 = MyBase.Columns("ShoteiRoudouKbn7")
            Me.columnWarimashiRitsu = MyBase.Columns("WarimashiRitsu")
            Me.columnMaeTankaHasuShoriTanni = MyBase.Columns("MaeTankaHasuShoriTanni")
            Me.columnMaeTankaHasuShoriKbn = MyBase.Columns("MaeTankaHasuShoriKbn")
            Me.columnTankaHasuShoriTanni = MyBase.Columns("TankaHasuShoriTanni")
            Me.columnTankaHasuShoriKbn = MyBase.Columns("TankaHasuShoriKbn")
            Me.columnShikyuSentakuKbn = MyBase.Columns("ShikyuSentakuKbn")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoumokuKbn = New DataColumn("KoumokuKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New DataColumn("KoumokuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoumokuName = New DataColumn("KoumokuName", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuName)
            Me.columnKoumokuUseFlg = New DataColumn("KoumokuUseFlg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuUseFlg)
            Me.columnKoumokuZokuseiCode = New DataColumn("KoumokuZokuseiCode", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)
            Me.columnHikazei = New DataColumn("Hikazei", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHikazei)
            Me.columnKeisanShikiUseFlg = New DataColumn("KeisanShikiUseFlg", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiUseFlg)
            Me.columnKeisanLevel = New DataColumn("KeisanLevel", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanLevel)
            Me.columnShoteiRoudouKbn = New DataColumn("ShoteiRoudouKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn)
            Me.columnShoteiRoudouKbn2 = New DataColumn("ShoteiRoudouKbn2", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn2)
            Me.columnShoteiRoudouKbn3 = New DataColumn("ShoteiRoudouKbn3", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn3)
            Me.columnShoteiRoudouKbn4 = New DataColumn("ShoteiRoudouKbn4", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn4)
            Me.columnShoteiRoudouKbn5 = New DataColumn("ShoteiRoudouKbn5", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn5)
            Me.columnShoteiRoudouKbn6 = New DataColumn("ShoteiRoudouKbn6", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn6)
            Me.columnShoteiRoudouKbn7 = New DataColumn("ShoteiRoudouKbn7", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouKbn7)
            Me.columnWarimashiRitsu = New DataColumn("WarimashiRitsu", GetType(Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarimashiRitsu)
            Me.columnMaeTankaHasuShoriTanni = New DataColumn("MaeTankaHasuShoriTanni", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaeTankaHasuShoriTanni)
            Me.columnMaeTankaHasuShoriKbn = New DataColumn("MaeTankaHasuShoriKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaeTankaHasuShoriKbn)
            Me.columnTankaHasuShoriTanni = New DataColumn("TankaHasuShoriTanni", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTankaHasuShoriTanni)
            Me.columnTankaHasuShoriKbn = New DataColumn("TankaHasuShoriKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTankaHasuShoriKbn)
            Me.columnShikyuSentakuKbn = New DataColumn("ShikyuSentakuKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuSentakuKbn)
            Me.columnHyojiJunjo = New DataColumn("HyojiJunjo", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKoumokuKbn, Me.columnKoumokuID, Me.columnStartYmd}, True))
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKoumokuKbn.AllowDBNull = False
            Me.columnKoumokuID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyKyuyoTankaRow() As M_NkyKyuyoTankaRow
            Return CType(Me.NewRow, M_NkyKyuyoTankaRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKyuyoTankaRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKyuyoTankaRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoTankaRowChanged(Me, New M_NkyKyuyoTankaRowChangeEvent(CType(e.Row, M_NkyKyuyoTankaRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoTankaRowChanging(Me, New M_NkyKyuyoTankaRowChangeEvent(CType(e.Row, M_NkyKyuyoTankaRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoTankaRowDeleted(Me, New M_NkyKyuyoTankaRowChangeEvent(CType(e.Row, M_NkyKyuyoTankaRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoTankaRowDeleting(Me, New M_NkyKyuyoTankaRowChangeEvent(CType(e.Row, M_NkyKyuyoTankaRow), e.Action))
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyKyuyoTankaRow(ByVal row As M_NkyKyuyoTankaRow)
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As System.Xml.Schema.XmlSchemaSet) As System.Xml.Schema.XmlSchemaComplexType
            Dim type As System.Xml.Schema.XmlSchemaComplexType = New System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As System.Xml.Schema.XmlSchemaSequence = New System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyKyuyoTankaData = New NkyKyuyoTankaData()
            Dim any1 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As System.Xml.Schema.XmlSchemaAny = New System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As System.Xml.Schema.XmlSchemaAttribute = New System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "M_NkyKyuyoTankaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Dim s2 As System.IO.MemoryStream = New System.IO.MemoryStream()
                Try
                    Dim schema As System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) AndAlso (s1.ReadByte = s2.ReadByte))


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
    Public Class M_NkyKyuyoTankaRow
        Inherits System.Data.DataRow

        Private tableM_NkyKyuyoTanka As M_NkyKyuyoTankaDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoTanka = CType(Me.Table, M_NkyKyuyoTankaDataTable)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 事務所ID
        ''' </summary>
        Public Property JimushoID() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 内部ID
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoTanka.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoTanka.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 項目区分
        ''' </summary>
        Public Property KoumokuKbn() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 項目ID
        ''' </summary>
        Public Property KoumokuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoTanka.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 開始年月日
        ''' </summary>
        Public Property StartYmd() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 終了年月日
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 項目名称
        ''' </summary>
        Public Property KoumokuName() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'KoumokuName' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 項目：使用フラグ
        ''' </summary>
        Public Property KoumokuUseFlg() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'KoumokuUseFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 項目：属性コード
        ''' </summary>
        Public Property KoumokuZokuseiCode() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'KoumokuZokuseiCode' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHikazei() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 非課税
        ''' </summary>
        Public Property Hikazei() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'Hikazei' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 計算式：使用フラグ
        ''' </summary>
        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'KeisanShikiUseFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKeisanLevel() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 計算優先レベル
        ''' </summary>
        Public Property KeisanLevel() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'KeisanLevel' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分
        ''' </summary>
        Public Property ShoteiRoudouKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn2() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分2
        ''' </summary>
        Public Property ShoteiRoudouKbn2() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn3() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分3
        ''' </summary>
        Public Property ShoteiRoudouKbn3() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn3' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn4() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分4
        ''' </summary>
        Public Property ShoteiRoudouKbn4() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn4' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn5() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分5
        ''' </summary>
        Public Property ShoteiRoudouKbn5() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn5' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn6() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分6
        ''' </summary>
        Public Property ShoteiRoudouKbn6() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn6' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoteiRoudouKbn7() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 所定労働区分7
        ''' </summary>
        Public Property ShoteiRoudouKbn7() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShoteiRoudouKbn7' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NWarimashiRitsu() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 割増率
        ''' </summary>
        Public Property WarimashiRitsu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'WarimashiRitsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMaeTankaHasuShoriTanni() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 前単価端数処理単位
        ''' </summary>
        Public Property MaeTankaHasuShoriTanni() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'MaeTankaHasuShoriTanni' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NMaeTankaHasuShoriKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 前単価端数処理区分
        ''' </summary>
        Public Property MaeTankaHasuShoriKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'MaeTankaHasuShoriKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTankaHasuShoriTanni() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 端数処理単位
        ''' </summary>
        Public Property TankaHasuShoriTanni() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'TankaHasuShoriTanni' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTankaHasuShoriKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 端数処理区分
        ''' </summary>
        Public Property TankaHasuShoriKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'TankaHasuShoriKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikyuSentakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 支給選択区分
        ''' </summary>
        Public Property ShikyuSentakuKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'ShikyuSentakuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 表示順序
        ''' </summary>
        Public Property HyojiJunjo() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'HyojiJunjo' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' バージョン行
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName), Byte())
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 最終更新者ID
        ''' </summary>
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' 最終更新日時
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("テーブル 'M_NkyKyuyoTanka' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoTanka.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyKyuyoTanka.KoumokuNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyKyuyoTanka.KoumokuUseFlgColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyKyuyoTanka.KoumokuZokuseiCodeColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHikazeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHikazeiNull()
            Me(Me.tableM_NkyKyuyoTanka.HikazeiColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyKyuyoTanka.KeisanShikiUseFlgColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsKeisanLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetKeisanLevelNull()
            Me(Me.tableM_NkyKyuyoTanka.KeisanLevelColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbnNull()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn2Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn2Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn3Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn3Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn3Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn4Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn4Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn4Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn5Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn5Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn5Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn6Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn6Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn6Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoteiRoudouKbn7Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoteiRoudouKbn7Null()
            Me(Me.tableM_NkyKyuyoTanka.ShoteiRoudouKbn7Column.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsWarimashiRitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetWarimashiRitsuNull()
            Me(Me.tableM_NkyKyuyoTanka.WarimashiRitsuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsMaeTankaHasuShoriTanniNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetMaeTankaHasuShoriTanniNull()
            Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriTanniColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsMaeTankaHasuShoriKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetMaeTankaHasuShoriKbnNull()
            Me(Me.tableM_NkyKyuyoTanka.MaeTankaHasuShoriKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTankaHasuShoriTanniNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTankaHasuShoriTanniNull()
            Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriTanniColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsTankaHasuShoriKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetTankaHasuShoriKbnNull()
            Me(Me.tableM_NkyKyuyoTanka.TankaHasuShoriKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikyuSentakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikyuSentakuKbnNull()
            Me(Me.tableM_NkyKyuyoTanka.ShikyuSentakuKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyKyuyoTanka.HyojiJunjoColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoTanka.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoTanka.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoTanka.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyKyuyoTankaRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As M_NkyKyuyoTankaRow

        Private eventAction As System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As M_NkyKyuyoTankaRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyKyuyoTankaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

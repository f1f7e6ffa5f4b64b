Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyShoyoShahoCalcData"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class CNkyShoyoShahoCalcData
    Inherits Global.System.Data.DataSet

    Public Const TypeDataSetId As String = "CNkyShoyoShahoCalcData" '1.1追加

    Private tableC_NkyShoyoShahoCalc As C_NkyShoyoShahoCalcDataTable

    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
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
            If (Not (ds.Tables("C_NkyShoyoShahoCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyShoyoShahoCalcDataTable(ds.Tables("C_NkyShoyoShahoCalc")))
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
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_NkyShoyoShahoCalc() As C_NkyShoyoShahoCalcDataTable
        Get
            Return Me.tableC_NkyShoyoShahoCalc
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
        Dim cln As CNkyShoyoShahoCalcData = CType(MyBase.Clone, CNkyShoyoShahoCalcData)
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
            If (Not (ds.Tables("C_NkyShoyoShahoCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyShoyoShahoCalcDataTable(ds.Tables("C_NkyShoyoShahoCalc")))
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
        Me.tableC_NkyShoyoShahoCalc = CType(MyBase.Tables("C_NkyShoyoShahoCalc"), C_NkyShoyoShahoCalcDataTable)
        If (initTable = True) Then
            If (Not (Me.tableC_NkyShoyoShahoCalc) Is Nothing) Then
                Me.tableC_NkyShoyoShahoCalc.InitVars()
            End If
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId '1.1変更
        Me.Prefix = ""
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NkyShoyoShahoCalc = New C_NkyShoyoShahoCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyShoyoShahoCalc)
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeC_NkyShoyoShahoCalc() As Boolean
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
        Dim ds As CNkyShoyoShahoCalcData = New CNkyShoyoShahoCalcData()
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

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class C_NkyShoyoShahoCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShoyoShahoCalcRow)

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnHokenShubetsu As Global.System.Data.DataColumn

        Private columnHihokenshaKbn As Global.System.Data.DataColumn

        Private columnShikakuShutokuKbn As Global.System.Data.DataColumn

        Private columnZentaiRyoritsu As Global.System.Data.DataColumn

        Private columnRyoritsu As Global.System.Data.DataColumn

        Private columnShoyoJyogen As Global.System.Data.DataColumn

        Private columnShikakuShutokuYmd As Global.System.Data.DataColumn

        Private columnShikakuSoshitsuYmd As Global.System.Data.DataColumn

        Private columnHasuShori As Global.System.Data.DataColumn

        Private columnRuikeiHoushu As Global.System.Data.DataColumn

        Private columnBirthday As Global.System.Data.DataColumn

        Private columnRuikeiHoushu2 As Global.System.Data.DataColumn

        Private columnZenkaiRuikeiHoushu As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyShoyoShahoCalc"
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
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HokenShubetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenShubetsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HihokenshaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHihokenshaKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShikakuShutokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuShutokuKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ZentaiRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZentaiRyoritsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRyoritsu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShoyoJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoJyogen
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShikakuShutokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuShutokuYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShikakuSoshitsuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikakuSoshitsuYmd
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property HasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasuShori
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RuikeiHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRuikeiHoushu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property RuikeiHoushu2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRuikeiHoushu2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ZenkaiRuikeiHoushuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenkaiRuikeiHoushu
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyShoyoShahoCalcRow
            Get
                Return CType(Me.Rows(index), C_NkyShoyoShahoCalcRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoShahoCalcRowChanging As C_NkyShoyoShahoCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoShahoCalcRowChanged As C_NkyShoyoShahoCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoShahoCalcRowDeleting As C_NkyShoyoShahoCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyShoyoShahoCalcRowDeleted As C_NkyShoyoShahoCalcRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddC_NkyShoyoShahoCalcRow(ByVal row As C_NkyShoyoShahoCalcRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddC_NkyShoyoShahoCalcRow(ByVal KanriID As Integer, ByVal HokenShubetsu As Integer, ByVal HihokenshaKbn As Boolean, ByVal ShikakuShutokuKbn As String, ByVal ZentaiRyoritsu As Decimal, ByVal Ryoritsu As Decimal, ByVal ShoyoJyogen As Decimal, ByVal ShikakuShutokuYmd As String, ByVal ShikakuSoshitsuYmd As String, ByVal HasuShori As String, ByVal RuikeiHoushu As Decimal, ByVal Birthday As Date, ByVal RuikeiHoushu2 As Decimal, ByVal ZenkaiRuikeiHoushu As Decimal) As C_NkyShoyoShahoCalcRow
            Dim rowC_NkyShoyoShahoCalcRow As C_NkyShoyoShahoCalcRow = CType(Me.NewRow, C_NkyShoyoShahoCalcRow)
            Dim columnValuesArray() As Object = New Object() {KanriID, HokenShubetsu, HihokenshaKbn, ShikakuShutokuKbn, ZentaiRyoritsu, Ryoritsu, ShoyoJyogen, ShikakuShutokuYmd, ShikakuSoshitsuYmd, HasuShori, RuikeiHoushu, Birthday, RuikeiHoushu2, ZenkaiRuikeiHoushu}
            rowC_NkyShoyoShahoCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyShoyoShahoCalcRow)
            Return rowC_NkyShoyoShahoCalcRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyShoyoShahoCalcDataTable = CType(MyBase.Clone, C_NkyShoyoShahoCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyShoyoShahoCalcDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnHokenShubetsu = MyBase.Columns("HokenShubetsu")
            Me.columnHihokenshaKbn = MyBase.Columns("HihokenshaKbn")
            Me.columnShikakuShutokuKbn = MyBase.Columns("ShikakuShutokuKbn")
            Me.columnZentaiRyoritsu = MyBase.Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = MyBase.Columns("Ryoritsu")
            Me.columnShoyoJyogen = MyBase.Columns("ShoyoJyogen")
            Me.columnShikakuShutokuYmd = MyBase.Columns("ShikakuShutokuYmd")
            Me.columnShikakuSoshitsuYmd = MyBase.Columns("ShikakuSoshitsuYmd")
            Me.columnHasuShori = MyBase.Columns("HasuShori")
            Me.columnRuikeiHoushu = MyBase.Columns("RuikeiHoushu")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnRuikeiHoushu2 = MyBase.Columns("RuikeiHoushu2")
            Me.columnZenkaiRuikeiHoushu = MyBase.Columns("ZenkaiRuikeiHoushu")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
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
            Me.columnShoyoJyogen = New Global.System.Data.DataColumn("ShoyoJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoyoJyogen)
            Me.columnShikakuShutokuYmd = New Global.System.Data.DataColumn("ShikakuShutokuYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuShutokuYmd)
            Me.columnShikakuSoshitsuYmd = New Global.System.Data.DataColumn("ShikakuSoshitsuYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikakuSoshitsuYmd)
            Me.columnHasuShori = New Global.System.Data.DataColumn("HasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasuShori)
            Me.columnRuikeiHoushu = New Global.System.Data.DataColumn("RuikeiHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRuikeiHoushu)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnRuikeiHoushu2 = New Global.System.Data.DataColumn("RuikeiHoushu2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRuikeiHoushu2)
            Me.columnZenkaiRuikeiHoushu = New Global.System.Data.DataColumn("ZenkaiRuikeiHoushu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenkaiRuikeiHoushu)
            Me.columnKanriID.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewC_NkyShoyoShahoCalcRow() As C_NkyShoyoShahoCalcRow
            Return CType(Me.NewRow, C_NkyShoyoShahoCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyShoyoShahoCalcRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyShoyoShahoCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NkyShoyoShahoCalcRowChanged(Me, New C_NkyShoyoShahoCalcRowChangeEvent(CType(e.Row, C_NkyShoyoShahoCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NkyShoyoShahoCalcRowChanging(Me, New C_NkyShoyoShahoCalcRowChangeEvent(CType(e.Row, C_NkyShoyoShahoCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NkyShoyoShahoCalcRowDeleted(Me, New C_NkyShoyoShahoCalcRowChangeEvent(CType(e.Row, C_NkyShoyoShahoCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NkyShoyoShahoCalcRowDeleting(Me, New C_NkyShoyoShahoCalcRowChangeEvent(CType(e.Row, C_NkyShoyoShahoCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveC_NkyShoyoShahoCalcRow(ByVal row As C_NkyShoyoShahoCalcRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyShoyoShahoCalcData = New CNkyShoyoShahoCalcData()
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
            attribute2.FixedValue = "C_NkyShoyoShahoCalcDataTable"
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
    Public Class C_NkyShoyoShahoCalcRow
        Inherits Global.System.Data.DataRow

        Private tableC_NkyShoyoShahoCalc As C_NkyShoyoShahoCalcDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyShoyoShahoCalc = CType(Me.Table, C_NkyShoyoShahoCalcDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoShahoCalc.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyShoyoShahoCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHokenShubetsu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property HokenShubetsu() As Integer
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'HokenShubetsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHihokenshaKbn() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HihokenshaKbn() As Boolean
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'HihokenshaKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikakuShutokuKbn() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikakuShutokuKbn() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ShikakuShutokuKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZentaiRyoritsu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ZentaiRyoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRyoritsu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Ryoritsu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'Ryoritsu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShoyoJyogen() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShoyoJyogen() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ShoyoJyogen' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikakuShutokuYmd() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikakuShutokuYmd() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ShikakuShutokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikakuSoshitsuYmd() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikakuSoshitsuYmd() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ShikakuSoshitsuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHasuShori() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property HasuShori() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'HasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRuikeiHoushu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property RuikeiHoushu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'RuikeiHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property Birthday() As Date
            Get
                Try
                    Return CType(Me(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRuikeiHoushu2() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName) = value
            End Set
        End Property

        Public Property RuikeiHoushu2() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'RuikeiHoushu2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZenkaiRuikeiHoushu() As Object
            Get
                Return Me(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenkaiRuikeiHoushu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'C_NkyShoyoShahoCalc' にある列 'ZenkaiRuikeiHoushu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHokenShubetsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHokenShubetsuNull()
            Me(Me.tableC_NkyShoyoShahoCalc.HokenShubetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHihokenshaKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHihokenshaKbnNull()
            Me(Me.tableC_NkyShoyoShahoCalc.HihokenshaKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikakuShutokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikakuShutokuKbnNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsZentaiRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetZentaiRyoritsuNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ZentaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRyoritsuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRyoritsuNull()
            Me(Me.tableC_NkyShoyoShahoCalc.RyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShoyoJyogenNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShoyoJyogenNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ShoyoJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikakuShutokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikakuShutokuYmdNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ShikakuShutokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikakuSoshitsuYmdNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikakuSoshitsuYmdNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ShikakuSoshitsuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHasuShoriNull()
            Me(Me.tableC_NkyShoyoShahoCalc.HasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRuikeiHoushuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRuikeiHoushuNull()
            Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetBirthdayNull()
            Me(Me.tableC_NkyShoyoShahoCalc.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRuikeiHoushu2Null() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRuikeiHoushu2Null()
            Me(Me.tableC_NkyShoyoShahoCalc.RuikeiHoushu2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsZenkaiRuikeiHoushuNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetZenkaiRuikeiHoushuNull()
            Me(Me.tableC_NkyShoyoShahoCalc.ZenkaiRuikeiHoushuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class C_NkyShoyoShahoCalcRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As C_NkyShoyoShahoCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As C_NkyShoyoShahoCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As C_NkyShoyoShahoCalcRow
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

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub C_NkyShoyoShahoCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyShoyoShahoCalcRowChangeEvent)
End Class

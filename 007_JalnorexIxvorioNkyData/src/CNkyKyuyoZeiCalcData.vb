' Defines a typed DataSet with one table whose six columns are three required integers, one
' defaulted integer and two nullable strings, plus a typed row class and row-change event types.
' The outer set builds the table in InitClass and keeps a cached reference to it, and InitVars
' refreshes that reference after cloning, deserialization, XML reading or removal of a table. The
' table class keeps its own cached column references, which its InitVars rebinds by column name.
' Rows read and write through those references, either as raw Object values or converted through
' NInt and NStr. Both classes can also report an XML schema type, registering the set's schema in
' the caller's schema set only when an identical copy is not already there.
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

<Global.System.Serializable(), _
 Global.System.Xml.Serialization.XmlRootAttribute("CNkyKyuyoZeiCalcData"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class CNkyKyuyoZeiCalcData
    Inherits Global.System.Data.DataSet

#Region "Constants"
    ''' <summary>
    ''' Becomes DataSetName in InitClass. The XmlRoot attribute on the class repeats the same text
    ''' as a literal, so changing only one of them makes the XML root name and the DataSetName
    ''' differ.
    ''' </summary>
    Public Const TypeDataSetId As String = "CNkyKyuyoZeiCalcData"
#End Region

    ''' <summary>
    ''' Cached typed reference to the single table. InitVars sets it by looking up the name
    ''' "C_NkyKyuyoZeiCalc" in Tables, so it is Nothing whenever no table with that name exists, for
    ''' example after an XML read that contained no such table.
    ''' </summary>
    Private tableC_NkyKyuyoZeiCalc As C_NkyKyuyoZeiCalcDataTable

    ''' <summary>
    ''' Starts as IncludeSchema, so unless a caller changes it, serialized output carries the full
    ''' schema. That is the branch the deserialization constructor and ReadXmlSerializable use to
    ''' rebuild the typed table.
    ''' </summary>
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
        ' In binary form the base class has already restored the tables, so only the cached table
        ' reference is rebound here. Passing False skips the table's own InitVars, because the
        ' table's deserialization constructor already calls it.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' The schema text is read here, before the mode check, because both branches need it.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is first loaded into a plain DataSet so that its table can be replaced by
            ' the typed table class. Friend New copies only table-level settings, so the typed
            ' table is still empty when it is added here.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("C_NkyKyuyoZeiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoZeiCalcDataTable(ds.Tables("C_NkyKyuyoZeiCalc")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the merge create the columns (and any other tables)
            ' that the empty typed table does not have yet. InitVars must run after this merge, or
            ' the column fields stay Nothing.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' Without an embedded schema the typed table is not rebuilt here. Whatever schema the
            ' string describes is read directly into this set.
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data. It must run after the schema is in place, because rows need their
        ' columns to exist.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
     Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_NkyKyuyoZeiCalc() As C_NkyKyuyoZeiCalcDataTable
        Get
            Return Me.tableC_NkyKyuyoZeiCalc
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
        Dim cln As CNkyKyuyoZeiCalcData = CType(MyBase.Clone, CNkyKyuyoZeiCalcData)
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
            ' Reset clears the tables and rows that InitClass created, so the typed table added
            ' next is the only one with that name. Without it, adding a second table with the same
            ' name would fail.
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("C_NkyKyuyoZeiCalc")) Is Nothing) Then
                MyBase.Tables.Add(New C_NkyKyuyoZeiCalcDataTable(ds.Tables("C_NkyKyuyoZeiCalc")))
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
            ' Here the existing typed table stays in place. InitVars is still called in case
            ' ReadXml changed the Tables collection.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end. Rewinding to 0 is required, or
        ' XmlSchema.Read would start reading at the end of the data.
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
        Me.tableC_NkyKyuyoZeiCalc = CType(MyBase.Tables("C_NkyKyuyoZeiCalc"), C_NkyKyuyoZeiCalcDataTable)
        ' Only the column fields are skipped when initTable is False. The table reference itself
        ' is always refreshed.
        If initTable AndAlso (Not (Me.tableC_NkyKyuyoZeiCalc) Is Nothing) Then
            Me.tableC_NkyKyuyoZeiCalc.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableC_NkyKyuyoZeiCalc = New C_NkyKyuyoZeiCalcDataTable()
        MyBase.Tables.Add(Me.tableC_NkyKyuyoZeiCalc)
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeC_NkyKyuyoZeiCalc() As Boolean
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
        ' A fresh instance is created only to obtain the namespace and the serialized schema. No
        ' rows are involved.
        Dim ds As CNkyKyuyoZeiCalcData = New CNkyKyuyoZeiCalcData()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' Deduplication applies only when xs already holds schemas for this target namespace.
        ' Otherwise the schema is added directly below.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    ' The second stream is reused for each candidate, so it is truncated before
                    ' each write. Otherwise the bytes of earlier candidates would remain in front.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams with different lengths cannot match, so the byte loop runs only on
                    ' equal lengths. For example, a 1,500-byte schema is compared only against
                    ' candidates that are also 1,500 bytes.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0

                        ' Both streams advance together one byte at a time while their bytes
                        ' agree. Reaching the end of s1 counts as a match, and the existing type
                        ' is returned without adding the schema again.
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
        ' Reached when no candidate matched or the namespace was absent. The set's schema is then
        ' registered in the caller's schema set.
        xs.Add(dsSchema)
        Return type
    End Function

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class C_NkyKyuyoZeiCalcDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyKyuyoZeiCalcRow)

        ''' <summary>
        ''' Cached column references used by the row properties. They are set both by InitClass and
        ''' by InitVars, and stay Nothing until one of those has run.
        ''' </summary>
        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnZeigakuhyoKbn As Global.System.Data.DataColumn

        Private columnFuyosu As Global.System.Data.DataColumn

        Private columnHasuShori As Global.System.Data.DataColumn

#Region " コンストラクタ "
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <remarks></remarks>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "C_NkyKyuyoZeiCalc"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub
#End Region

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
            ' Prefix and MinimumCapacity are copied unconditionally.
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
        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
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
        Public ReadOnly Property ZeigakuhyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigakuhyoKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosu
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As C_NkyKyuyoZeiCalcRow
            Get
                Return CType(Me.Rows(index), C_NkyKyuyoZeiCalcRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base row events. Each is raised right after the matching base
        ''' handler in the On… overrides further down.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyKyuyoZeiCalcRowChanging As C_NkyKyuyoZeiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyKyuyoZeiCalcRowChanged As C_NkyKyuyoZeiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyKyuyoZeiCalcRowDeleting As C_NkyKyuyoZeiCalcRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event C_NkyKyuyoZeiCalcRowDeleted As C_NkyKyuyoZeiCalcRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddC_NkyKyuyoZeiCalcRow(ByVal row As C_NkyKyuyoZeiCalcRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddC_NkyKyuyoZeiCalcRow(ByVal Tsuki As Integer, ByVal Kai As Integer, ByVal KanriID As Integer, ByVal ZeigakuhyoKbn As String, ByVal Fuyosu As Integer, ByVal HasuShori As String) As C_NkyKyuyoZeiCalcRow
            Dim rowC_NkyKyuyoZeiCalcRow As C_NkyKyuyoZeiCalcRow = CType(Me.NewRow, C_NkyKyuyoZeiCalcRow)
            ' The array order must match the column order created in InitClass: Tsuki, Kai,
            ' KanriID, ZeigakuhyoKbn, Fuyosu, HasuShori. For example, (4, 1, 100, "A", 2, "B")
            ' puts 2 in Fuyosu. Reordering the columns without changing this array would shift the
            ' values into the wrong columns.
            Dim columnValuesArray() As Object = New Object() {Tsuki, Kai, KanriID, ZeigakuhyoKbn, Fuyosu, HasuShori}
            rowC_NkyKyuyoZeiCalcRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyKyuyoZeiCalcRow)
            Return rowC_NkyKyuyoZeiCalcRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyKyuyoZeiCalcDataTable = CType(MyBase.Clone, C_NkyKyuyoZeiCalcDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyKyuyoZeiCalcDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnTsuki = Me.Columns("Tsuki")
            Me.columnKai = Me.Columns("Kai")
            Me.columnKanriID = Me.Columns("KanriID")
            Me.columnZeigakuhyoKbn = Me.Columns("ZeigakuhyoKbn")
            Me.columnFuyosu = Me.Columns("Fuyosu")
            Me.columnHasuShori = Me.Columns("HasuShori")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKanriID)
            Me.columnZeigakuhyoKbn = New Global.System.Data.DataColumn("ZeigakuhyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnZeigakuhyoKbn)
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFuyosu)
            Me.columnHasuShori = New Global.System.Data.DataColumn("HasuShori", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHasuShori)
            ' Tsuki, Kai and KanriID have no default value. A new row that leaves any of them
            ' unset is rejected with NoNullAllowedException when it is added to Rows.
            Me.columnTsuki.AllowDBNull = False
            Me.columnKai.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            ' Only Fuyosu gets a default, so a new row starts with Fuyosu = 0 while the two string
            ' columns start as DBNull.
            Me.columnFuyosu.DefaultValue = CType(0, Object)
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewC_NkyKyuyoZeiCalcRow() As C_NkyKyuyoZeiCalcRow
            Return CType(Me.NewRow, C_NkyKyuyoZeiCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New C_NkyKyuyoZeiCalcRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(C_NkyKyuyoZeiCalcRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent C_NkyKyuyoZeiCalcRowChanged(Me, New C_NkyKyuyoZeiCalcRowChangeEvent(CType(e.Row, C_NkyKyuyoZeiCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent C_NkyKyuyoZeiCalcRowChanging(Me, New C_NkyKyuyoZeiCalcRowChangeEvent(CType(e.Row, C_NkyKyuyoZeiCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent C_NkyKyuyoZeiCalcRowDeleted(Me, New C_NkyKyuyoZeiCalcRowChangeEvent(CType(e.Row, C_NkyKyuyoZeiCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent C_NkyKyuyoZeiCalcRowDeleting(Me, New C_NkyKyuyoZeiCalcRowChangeEvent(CType(e.Row, C_NkyKyuyoZeiCalcRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveC_NkyKyuyoZeiCalcRow(ByVal row As C_NkyKyuyoZeiCalcRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As CNkyKyuyoZeiCalcData = New CNkyKyuyoZeiCalcData()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' Zero or more elements of the XML Schema namespace, with MaxOccurs set to Decimal.MaxValue for
            ' an unbounded count. Lax processing validates them only where a schema is known.
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            ' MinOccurs of 1 makes the DiffGram section, which carries the row data, required.
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed values tie a consumer's schema to this set's namespace and to the table
            ' class name "C_NkyKyuyoZeiCalcDataTable".
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "C_NkyKyuyoZeiCalcDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The deduplication below works byte for byte like GetTypedDataSetSchema. Keep the two
            ' copies consistent when changing either one.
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

    ''' <summary>
    ''' Typed row exposing each column twice. The N-prefixed properties pass the raw Object through,
    ''' DBNull included. The plain properties convert the stored value with NInt or NStr.
    ''' </summary>
    Public Class C_NkyKyuyoZeiCalcRow
        Inherits Global.System.Data.DataRow

#Region "Fields"
        ''' <summary>
        ''' Cached owning table. It gives access to the column references without repeating the cast
        ''' on every property access.
        ''' </summary>
        Private tableC_NkyKyuyoZeiCalc As C_NkyKyuyoZeiCalcDataTable
#End Region

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NkyKyuyoZeiCalc = CType(Me.Table, C_NkyKyuyoZeiCalcDataTable)
        End Sub

#Region "Properties"

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        ' [Tsuki]
        Public Property Tsuki() As Integer
            Get
                ' Reads the value by column name and converts it with NInt. Unlike the string and
                ' Fuyosu getters, this getter has no StrongTypingException wrapper, so any
                ' conversion error surfaces as it is.
                Return NInt(Me(Me.tableC_NkyKyuyoZeiCalc.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' Assigning an Integer can never store DBNull, which matches the column's
                ' AllowDBNull = False.
                Me(Me.tableC_NkyKyuyoZeiCalc.TsukiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        ' [Kai]
        Public Property Kai() As Integer
            Get
                ' Same pattern as Tsuki: Kai is a required Integer column, read through NInt.
                Return NInt(Me(Me.tableC_NkyKyuyoZeiCalc.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyKyuyoZeiCalc.KaiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ' [KanriID]
        Public Property KanriID() As Integer
            Get
                ' Same pattern as Tsuki: KanriID is a required Integer column, read through NInt.
                Return NInt(Me(Me.tableC_NkyKyuyoZeiCalc.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyKyuyoZeiCalc.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property

        ' [ZeigakuhyoKbn]
        Public Property ZeigakuhyoKbn() As String
            Get
                ' This column may hold DBNull. An InvalidCastException raised while converting the
                ' value is rethrown as StrongTypingException, with the original exception kept as
                ' the inner exception.
                Try
                    Return NStr(Me(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The Japanese message states that the value of column ZeigakuhyoKbn in table
                    ' C_NkyKyuyoZeiCalc is DBNull. Callers can check IsZeigakuhyoKbnNull first to
                    ' avoid this path.
                    Throw New StrongTypingException("テーブル 'C_NkyKyuyoZeiCalc' にある列 'ZeigakuhyoKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NFuyosu() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        ' [Fuyosu]
        Public Property Fuyosu() As Integer
            Get
                ' Fuyosu starts at 0 on a new row, but SetFuyosuNull or a raw NFuyosu assignment
                ' can still make it DBNull. That is why this getter keeps the same rethrow as the
                ' string columns.
                Try
                    Return NInt(Me(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyKyuyoZeiCalc' にある列 'Fuyosu' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NHasuShori() As Object
            Get
                Return Me(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property

        ' [HasuShori]
        Public Property HasuShori() As String
            Get
                ' Same rethrow pattern as ZeigakuhyoKbn, with the column name HasuShori in the
                ' message.
                Try
                    Return NStr(Me(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("テーブル 'C_NkyKyuyoZeiCalc' にある列 'HasuShori' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName) = value
            End Set
        End Property
#End Region

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsZeigakuhyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetZeigakuhyoKbnNull()
            ' Stores DBNull directly. Assigning Nothing through the String property is not an
            ' equivalent way to mark this column null.
            Me(Me.tableC_NkyKyuyoZeiCalc.ZeigakuhyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsFuyosuNull() As Boolean
            ' Returns True only for DBNull. A value of 0, including the column default, counts as
            ' not null.
            Return Me.IsNull(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetFuyosuNull()
            ' Replaces any value, including the default 0, with DBNull. After this, IsFuyosuNull
            ' returns True.
            Me(Me.tableC_NkyKyuyoZeiCalc.FuyosuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsHasuShoriNull() As Boolean
            ' Checks HasuShori for DBNull. Use it before reading HasuShori to avoid the
            ' StrongTypingException path.
            Return Me.IsNull(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetHasuShoriNull()
            ' Stores DBNull in HasuShori.
            Me(Me.tableC_NkyKyuyoZeiCalc.HasuShoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Event arguments passed to the four typed row events. They carry the affected row and the
    ''' DataRowAction reported by the base event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class C_NkyKyuyoZeiCalcRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row is held by reference. In a Deleted event its current values can no longer be
        ''' read through the typed properties.
        ''' </summary>
        Private eventRow As C_NkyKyuyoZeiCalcRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As C_NkyKyuyoZeiCalcRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As C_NkyKyuyoZeiCalcRow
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

    ''' <summary>
    ''' Signature shared by all four typed row events. The sender is the table raising the event.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Delegate Sub C_NkyKyuyoZeiCalcRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NkyKyuyoZeiCalcRowChangeEvent)

End Class

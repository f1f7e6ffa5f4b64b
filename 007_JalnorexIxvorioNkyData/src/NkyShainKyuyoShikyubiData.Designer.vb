'''<summary>
'''サービスを受ける会社の社員給与支給日のデータセット用クラス。
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.ComponentModel.ToolboxItem(True), _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Global.System.Xml.Serialization.XmlRootAttribute("NkyShainKyuyoShikyubiData"), _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Public Class NkyShainKyuyoShikyubiData
    Inherits Global.System.Data.DataSet

    Public Const TypeDataSetId As String = "NkyShainKyuyoShikyubiData"

    Private tableM_NkyShainKyuyoShikyubi As M_NkyShainKyuyoShikyubiDataTable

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
            If (Not (ds.Tables("M_NkyShainKyuyoShikyubi")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainKyuyoShikyubiDataTable(ds.Tables("M_NkyShainKyuyoShikyubi")))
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
    Public ReadOnly Property M_NkyShainKyuyoShikyubi() As M_NkyShainKyuyoShikyubiDataTable
        Get
            Return Me.tableM_NkyShainKyuyoShikyubi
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
        Dim cln As NkyShainKyuyoShikyubiData = CType(MyBase.Clone, NkyShainKyuyoShikyubiData)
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
            If (Not (ds.Tables("M_NkyShainKyuyoShikyubi")) Is Nothing) Then
                MyBase.Tables.Add(New M_NkyShainKyuyoShikyubiDataTable(ds.Tables("M_NkyShainKyuyoShikyubi")))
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
        Me.tableM_NkyShainKyuyoShikyubi = CType(MyBase.Tables("M_NkyShainKyuyoShikyubi"), M_NkyShainKyuyoShikyubiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableM_NkyShainKyuyoShikyubi) Is Nothing) Then
                Me.tableM_NkyShainKyuyoShikyubi.InitVars()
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
        Me.tableM_NkyShainKyuyoShikyubi = New M_NkyShainKyuyoShikyubiDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainKyuyoShikyubi)
        Me.CaseSensitive = True
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Private Function ShouldSerializeM_NkyShainKyuyoShikyubi() As Boolean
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
        Dim ds As NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData()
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

#Region "内部クラス(DataTableクラス)"

    ''' <summary>
    ''' 実際のデータを表すテーブル。
    ''' </summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public Class M_NkyShainKyuyoShikyubiDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainKyuyoShikyubiRow)

        ' /// <summary>
        ' /// 情報システム事務所ID カラムを表すプロパティ。
        ' /// </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 内部ID カラムを表すプロパティ。
        ' /// </summary>
        Private columnNaibuID As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 管理ID カラムを表すプロパティ。
        ' /// </summary>
        Private columnKanriID As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 月 カラムを表すプロパティ。
        ' /// </summary>
        Private columnTsuki As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 回 カラムを表すプロパティ。
        ' /// </summary>
        Private columnKai As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 開始年月日 カラムを表すプロパティ。
        ' /// </summary>
        Private columnStartYmd As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 終了年月日 カラムを表すプロパティ。
        ' /// </summary>
        Private columnEndYmd As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 支給日 カラムを表すプロパティ。
        ' /// </summary>
        Private columnShikyubi As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 支給日区分 カラムを表すプロパティ。
        ' /// </summary>
        Private columnShikyubiKbn As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 入力フラグ カラムを表すプロパティ。
        ' /// </summary>
        Private columnInputFlg As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 行バージョン カラムを表すプロパティ。
        ' /// </summary>
        Private columnRowVersion As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 最終更新者ID カラムを表すプロパティ。
        ' /// </summary>
        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 最終更新日時 カラムを表すプロパティ。
        ' /// </summary>
        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ' /// <summary>
        ' /// 源泉額 カラムを表すプロパティ。
        ' /// </summary>
        Private columnGenzeigaku As Global.System.Data.DataColumn

        Private columnZengetsuzangaku As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainKyuyoShikyubi"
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
        Public ReadOnly Property ShikyubiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubi
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ShikyubiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubiKbn
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property InputFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInputFlg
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
        Public ReadOnly Property GenzeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenzeigaku
            End Get
        End Property

        Public ReadOnly Property ZengetsuzangakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZengetsuzangaku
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainKyuyoShikyubiRow
            Get
                Return CType(Me.Rows(index), M_NkyShainKyuyoShikyubiRow)
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainKyuyoShikyubiRowChanging As M_NkyShainKyuyoShikyubiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainKyuyoShikyubiRowChanged As M_NkyShainKyuyoShikyubiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainKyuyoShikyubiRowDeleting As M_NkyShainKyuyoShikyubiRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Event M_NkyShainKyuyoShikyubiRowDeleted As M_NkyShainKyuyoShikyubiRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddM_NkyShainKyuyoShikyubiRow(ByVal row As M_NkyShainKyuyoShikyubiRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddM_NkyShainKyuyoShikyubiRow( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KanriID As Integer, _
                    ByVal Tsuki As Integer, _
                    ByVal Kai As Integer, _
                    ByVal StartYmd As String, _
                    ByVal EndYmd As String, _
                    ByVal Shikyubi As Date, _
                    ByVal ShikyubiKbn As Boolean, _
                    ByVal InputFlg As Boolean, _
                    ByVal RowVersion() As Byte, _
                    ByVal LastUpdateUserID As String, _
                    ByVal LastUpdateTime As Date, _
                    ByVal Genzeigaku As Decimal) As M_NkyShainKyuyoShikyubiRow
            Dim rowM_NkyShainKyuyoShikyubiRow As M_NkyShainKyuyoShikyubiRow = CType(Me.NewRow, M_NkyShainKyuyoShikyubiRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KanriID, Tsuki, Kai, StartYmd, EndYmd, Shikyubi, ShikyubiKbn, InputFlg, RowVersion, LastUpdateUserID, LastUpdateTime, Genzeigaku}
            rowM_NkyShainKyuyoShikyubiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShainKyuyoShikyubiRow)
            Return rowM_NkyShainKyuyoShikyubiRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByJimushoIDNaibuIDKanriIDTsukiKaiStartYmd( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KanriID As Integer, _
                    ByVal Tsuki As Integer, _
                    ByVal Kai As Integer, _
                    ByVal StartYmd As String) As M_NkyShainKyuyoShikyubiRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, Tsuki, Kai, StartYmd}), M_NkyShainKyuyoShikyubiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainKyuyoShikyubiDataTable = CType(MyBase.Clone, M_NkyShainKyuyoShikyubiDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainKyuyoShikyubiDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShikyubi = MyBase.Columns("Shikyubi")
            Me.columnShikyubiKbn = MyBase.Columns("ShikyubiKbn")
            Me.columnInputFlg = MyBase.Columns("InputFlg")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnGenzeigaku = MyBase.Columns("Genzeigaku")
            Me.columnZengetsuzangaku = MyBase.Columns("Zengetsuzangaku")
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
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShikyubi = New Global.System.Data.DataColumn("Shikyubi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubi)
            Me.columnShikyubiKbn = New Global.System.Data.DataColumn("ShikyubiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubiKbn)
            Me.columnInputFlg = New Global.System.Data.DataColumn("InputFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInputFlg)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnGenzeigaku = New Global.System.Data.DataColumn("Genzeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenzeigaku)
            Me.columnZengetsuzangaku = New Global.System.Data.DataColumn("Zengetsuzangaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZengetsuzangaku)

            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnTsuki, Me.columnKai, Me.columnStartYmd}, True))

            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKanriID.AllowDBNull = False
            Me.columnTsuki.AllowDBNull = False
            Me.columnKai.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            Me.CaseSensitive = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewM_NkyShainKyuyoShikyubiRow() As M_NkyShainKyuyoShikyubiRow
            Return CType(Me.NewRow, M_NkyShainKyuyoShikyubiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainKyuyoShikyubiRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainKyuyoShikyubiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyShainKyuyoShikyubiRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainKyuyoShikyubiRowChanged(Me, New M_NkyShainKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShainKyuyoShikyubiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyShainKyuyoShikyubiRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainKyuyoShikyubiRowChanging(Me, New M_NkyShainKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShainKyuyoShikyubiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyShainKyuyoShikyubiRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyShainKyuyoShikyubiRowDeleted(Me, New M_NkyShainKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShainKyuyoShikyubiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyShainKyuyoShikyubiRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyShainKyuyoShikyubiRowDeleting(Me, New M_NkyShainKyuyoShikyubiRowChangeEvent(CType(e.Row, M_NkyShainKyuyoShikyubiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveM_NkyShainKyuyoShikyubiRow(ByVal row As M_NkyShainKyuyoShikyubiRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData()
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
            attribute2.FixedValue = "M_NkyShainKyuyoShikyubiDataTable"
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

#End Region

#Region "内部クラス(DataRowクラス)"

    ''' <summary>
    ''' 実際のデータを表すテーブル。1行の情報を表します。
    ''' </summary>
    Public Class M_NkyShainKyuyoShikyubiRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainKyuyoShikyubi As M_NkyShainKyuyoShikyubiDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainKyuyoShikyubi = CType(Me.Table, M_NkyShainKyuyoShikyubiDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 情報システム事務所ID プロパティを表します。
        ' /// </summary>
        ' /// <value>String 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が String 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKyuyoShikyubi.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKyuyoShikyubi.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 内部ID プロパティを表します。
        ' /// </summary>
        ' /// <value>Int32 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Int32 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKyuyoShikyubi.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKyuyoShikyubi.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 管理ID プロパティを表します。
        ' /// </summary>
        ' /// <value>Int32 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Int32 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKyuyoShikyubi.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKyuyoShikyubi.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 月 プロパティを表します。
        ' /// </summary>
        ' /// <value>Int32 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Int32 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property Tsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKyuyoShikyubi.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKyuyoShikyubi.TsukiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NKai() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 回 プロパティを表します。
        ' /// </summary>
        ' /// <value>Int32 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Int32 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property Kai() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainKyuyoShikyubi.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainKyuyoShikyubi.KaiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 開始年月日 プロパティを表します。
        ' /// </summary>
        ' /// <value>String 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が String 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="NoNullAllowedException">フィールドがNULL値を格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKyuyoShikyubi.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKyuyoShikyubi.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 終了年月日 プロパティを表します。
        ' /// </summary>
        ' /// <value>String 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が String 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property EndYmd() As String
            Get
                Try
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'EndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikyubi() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 支給日 プロパティを表します。
        ' /// </summary>
        ' /// <value>DateTime 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が DateTime 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property Shikyubi() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'Shikyubi' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NShikyubiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 支給日区分 プロパティを表します。
        ' /// </summary>
        ' /// <value>Boolean 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Boolean 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property ShikyubiKbn() As Boolean
            Get
                Try
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'ShikyubiKbn' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NInputFlg() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 入力フラグ プロパティを表します。
        ' /// </summary>
        ' /// <value>Boolean 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Boolean 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property InputFlg() As Boolean
            Get
                Try
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'InputFlg' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 行バージョン プロパティを表します。
        ' /// </summary>
        ' /// <value>Byte() 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Byte() 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 最終更新者ID プロパティを表します。
        ' /// </summary>
        ' /// <value>String 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が String 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'LastUpdateUserID' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 最終更新日時 プロパティを表します。
        ' /// </summary>
        ' /// <value>DateTime 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が DateTime 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property NGenzeigaku() As Object
            Get
                Return Me(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName) = value
            End Set
        End Property

        ' /// <summary>
        ' /// 源泉額 プロパティを表します。
        ' /// </summary>
        ' /// <value>Decimal 値</value>
        ' /// <remarks>カラムがNullを許可している場合、NULL値の場合にプロパティを設定するとArgumentNullExceptionがスローされます。</remarks>
        ' /// <exception cref="ArgumentNullException">カラムがNullを許可している場合、NULL値の場合にプロパティを設定した時にスローされます。 </exception>
        ' /// <exception cref="InvalidCastException">格納されている値の型が Decimal 型ではない場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="StrongTypingException">フィールドがDBNullを格納していた場合にプロパティを取得しようとした時にスローされます。</exception>
        ' /// <exception cref="VersionNotFoundException">割り当てられた行バージョンがこのフィールドを含んでいなかった場合にプロパティを取得しようとした時にスローされます。</exception>
        Public Property Genzeigaku() As Decimal
            Get
                Try
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainKyuyoShikyubi' にある列 'Genzeigaku' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Zengetsuzangaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainKyuyoShikyubi.ZengetsuzangakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainKyuyoShikyubi.ZengetsuzangakuColumn.ColumnName) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikyubiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikyubiNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsShikyubiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetShikyubiKbnNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.ShikyubiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsInputFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetInputFlgNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.InputFlgColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function IsGenzeigakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub SetGenzeigakuNull()
            Me(Me.tableM_NkyShainKyuyoShikyubi.GenzeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

#End Region

#Region "内部クラス(DataRowChangeEventArgsクラス)"

    ''' <summary>
    ''' 行が変更されたときに発生するイベント用引数
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public Class M_NkyShainKyuyoShikyubiRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainKyuyoShikyubiRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As M_NkyShainKyuyoShikyubiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property Row() As M_NkyShainKyuyoShikyubiRow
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
    Public Delegate Sub M_NkyShainKyuyoShikyubiRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainKyuyoShikyubiRowChangeEvent)

#End Region

End Class

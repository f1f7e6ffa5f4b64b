' Defines a typed ADO.NET DataSet holding one table, ESYAMAST, with 20 columns. It nests the typed
' table, the typed row, the row-change event args and their delegate inside the DataSet. The
' parameterless constructor builds the schema in code through InitClass. The serialization
' constructor and ReadXmlSerializable instead rebuild the schema from XML and then call InitVars
' to rebind the cached table and column fields by name. Rows reach callers as ESYAMASTRow because
' the table's NewRowFromBuilder creates every row, and each row reads and writes its fields
' through the owning table's column fields. The table's overridden row-event hooks re-raise each
' standard row event as a typed event carrying the row and its DataRowAction.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema
Imports System.Collections

Imports Jalnorex.Ixvorio.Framework.Library.NullReplace


#Region "NkyDataIkoESYAMASTData"

''' <summary>
''' NkyDataIkoESYAMASTData Class
''' </summary>
<Serializable(),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.ComponentModel.ToolboxItem(True)>  _
Public Class NkyDataIkoESYAMASTData
    Inherits DataSet

#Region "定数宣言"
    ''' <summary>データセットタイプID定数</summary>
    Public Const TypeDataSetId As String = "NkyDataIkoESYAMASTData"
#End Region

#Region "静的メンバー変数"

#End Region

#Region "動的メンバー変数"
    ''' <summary>テーブル内のスキーマ情報を取りまとめる変数</summary>
    Private tableESYAMAST As ESYAMASTDataTable

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        ' Base construction runs first so the Tables and Relations collections exist before
        ' InitClass adds the ESYAMAST table to them.
        MyBase.New()
        ' Builds the schema in code, with nothing read from XML. A fresh instance therefore has
        ' exactly one table, with the 20 columns defined in ESYAMASTDataTable.InitClass.
        InitClass()
        ' One delegate is shared by both collections, so any change to the table or relation list
        ' goes through SchemaChanged.
        Dim schemaChangedDelegate As ComponentModel.CollectionChangeEventHandler = AddressOf SchemaChanged
        ' Handlers are attached only after InitClass, so adding the ESYAMAST table during
        ' construction never reaches SchemaChanged. It would be ignored anyway, since only Remove
        ' actions are acted on.
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, _
                      ByVal context As StreamingContext)
        ' The base is built empty here. The schema comes either from the serialized XmlSchema
        ' string or, when that is Nothing, from InitClass.
        MyBase.New()

        ' Reads the schema text stored under the key XmlSchema. A Nothing value sends construction
        ' down the InitClass branch, while a key that is missing entirely makes GetValue throw
        ' instead of returning Nothing.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)

        If Not strSchema Is Nothing Then
            ' A temporary DataSet parses the schema so its properties and table list can be
            ' inspected before anything is copied into this instance.
            Dim ds As DataSet = New DataSet()
            Dim schemaReader As XmlTextReader = New XmlTextReader(New System.IO.StringReader(strSchema))
            ' With Prohibit, a schema string that contains a DTD makes the reader throw instead of
            ' processing it, so construction fails on such input.
            schemaReader.DtdProcessing = DtdProcessing.Prohibit
            ds.ReadXmlSchema(schemaReader)

            ' The typed wrapper is added only when the schema defines an ESYAMAST table. If the
            ' table is absent, tableESYAMAST stays Nothing after InitVars and the ESYAMAST
            ' property returns Nothing.
            If Not ds.Tables("ESYAMAST") Is Nothing Then
                ' The typed table built from an existing table copies only table-level settings
                ' and has no columns yet. Its columns arrive through the Merge call below, which
                ' is why InitVars must run after Merge.
                Tables.Add(New ESYAMASTDataTable(ds.Tables("ESYAMAST")))
            End If

            ' DataSet-level settings are copied from the parsed schema before merging. The merged
            ' content therefore follows the incoming locale, namespace and case sensitivity rather
            ' than the defaults InitClass would set.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add adds every table, column and relation the parsed
            ' schema has and this instance lacks. This is how the empty typed ESYAMAST table gets
            ' its columns, and how any other tables in the schema arrive as plain DataTables.
            ' False turns preserveChanges off.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Rebinds tableESYAMAST and every column field by name now that the merged schema is
            ' complete. Without this, the row accessors would dereference Nothing.
            Me.InitVars()
        Else
            ' With no stored schema, falls back to the same code-built schema as the parameterless
            ' constructor.
            InitClass()
        End If

        ' Loads the serialized data into whichever schema was just set up. It must follow schema
        ' setup so the rows have columns to land in.
        Me.GetSerializationData(info, context)
        ' Events are hooked last, so the table additions and the merge above do not trigger
        ' SchemaChanged.
        Dim schemaChangedDelegate As ComponentModel.CollectionChangeEventHandler = AddressOf SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub
#End Region

#Region "静的プロパティ"

#End Region

#Region "動的プロパティ"
    ''' <summary>
    ''' ESYAMASTテーブルにアクセスするためのプロパティ
    ''' </summary>
    <ComponentModel.DesignerSerializationVisibilityAttribute(ComponentModel.DesignerSerializationVisibility.Content),  _
     ComponentModel.Browsable(False)>  _
    Public ReadOnly Property ESYAMAST() As ESYAMASTDataTable
        Get
            ' Returns the field set by InitClass or InitVars, not a fresh lookup. It is Nothing
            ' after the ESYAMAST table is removed (SchemaChanged resets it) or when a deserialized
            ' schema had no ESYAMAST table.
            Return Me.tableESYAMAST
        End Get
    End Property
#End Region

#Region "静的メソッド"

#End Region

#Region "動的メソッド"
    ''' <summary>
    ''' データセットがデータ、Relations、および制約を含むように、データセットをクローン作成
    ''' </summary>
    ''' <returns>クローン方式によってコピーされたデータセット</returns>
    Public Overrides Function Clone() As DataSet
        ' The base clone copies schema, relations and constraints but no rows. The cast succeeds
        ' because the copy is an instance of this same type.
        Dim cln As NkyDataIkoESYAMASTData = CType(MyBase.Clone, NkyDataIkoESYAMASTData)
        ' Points the clone's tableESYAMAST and column fields at its own table. Without this they
        ' would not match the clone's Tables collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' テーブルのシリアル化が必要かどうか指定
    ''' </summary>
    ''' <returns>シリアル化するならTrue</returns>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False tells designer serialization not to persist the contents of the Tables
        ' collection.
        Return False
    End Function

    ''' <summary>
    ''' Relationのシリアル化が必要かどうか指定
    ''' </summary>
    ''' <returns>シリアル化するならTrue</returns>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Likewise for Relations, of which this DataSet defines none in code.
        Return False
    End Function

    ''' <summary>
    ''' シリアル化されたXMLからデータセットを読み込む
    ''' </summary>
    ''' <param name="reader">読み込むXmlReader</param>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' Reset clears all tables, relations and settings. The typed table and its fields are then
        ' rebuilt from the incoming XML rather than merged on top of old content.
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ' ReadXml on the temporary DataSet takes in whatever schema and data the XML carries,
        ' using the reader exactly as the caller configured it.
        ds.ReadXml(reader)
        ' As in the serialization constructor, the typed wrapper is added only when the XML
        ' defines an ESYAMAST table. It has no columns until the Merge below supplies them.
        If Not ds.Tables("ESYAMAST") Is Nothing Then
            Tables.Add(New ESYAMASTDataTable(ds.Tables("ESYAMAST")))
        End If
        ' Settings are copied before Merge, so the merged tables and their string comparisons
        ' follow the incoming locale and case sensitivity.
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Merge brings schema and rows across together. With MissingSchemaAction.Add, the typed
        ' table's columns and any extra tables come from the XML.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' After Reset and Merge, the cached fields must be rebound to the new table and columns,
        ' or the typed accessors would fail.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' スキーマのシリアル化処理を行う
    ''' </summary>
    ''' <returns>スキーマのシリアル化データを生成するために使用されるXmlSchema</returns>
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        ' The schema is written into memory so it can be parsed back as an XmlSchema object.
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        ' Nothing as the encoding makes XmlTextWriter write UTF-8.
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds the stream. After writing, the position sits at the end, and XmlSchema.Read
        ' would start there and find no content.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    Friend Sub InitVars()
        ' If no table named ESYAMAST exists, the lookup yields Nothing and so does the field. If a
        ' table with that name exists but is a plain DataTable, the CType throws
        ' InvalidCastException.
        Me.tableESYAMAST = CType(Me.Tables("ESYAMAST"), ESYAMASTDataTable)
        ' Column fields are rebound only when the table exists. A missing table leaves the row
        ' accessors unusable instead of failing here.
        If Not (Me.tableESYAMAST Is Nothing) Then
            Me.tableESYAMAST.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' データセット内のテーブルを生成
    ''' </summary>
    Private Sub InitClass()
        ' The default name is the TypeDataSetId constant. Both deserialization paths overwrite it
        ' with the name from the incoming schema.
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' Locale is fixed to en-US rather than taken from the thread culture. Sorting, filtering
        ' and case-insensitive comparisons then give the same results on every machine.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        ' Constraints are checked as rows change. If this is switched off and later set back to
        ' True, every constraint is checked at that point, and any violation throws
        ' ConstraintException.
        Me.EnforceConstraints = True

        ' The argument-less typed table constructor builds all 20 columns, so the table is
        ' complete before it joins the DataSet.
        Me.tableESYAMAST = New ESYAMASTDataTable()
        Me.Tables.Add(Me.tableESYAMAST)
    End Sub

    ''' <summary>
    ''' ESYAMASTテーブルのシリアル化が必要かどうか指定
    ''' </summary>
    ''' <returns>シリアル化するならTrue</returns>
    Private Function ShouldSerializeESYAMAST() As Boolean
        ' Returning False keeps designer serialization from persisting the ESYAMAST property, in
        ' line with ShouldSerializeTables.
        Return False
    End Function

    ''' <summary>
    ''' スキーマが変更されたときに情報を通知
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, _
                              ByVal e As ComponentModel.CollectionChangeEventArgs)
        ' Only removals matter. After a table or relation is removed, InitVars looks up ESYAMAST
        ' again, so tableESYAMAST becomes Nothing if that table was the one removed. Add and
        ' Refresh actions are ignored.
        If e.Action = ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' NkyDataIkoESYAMASTData Table Class
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
      Public Class ESYAMASTDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

#Region "定数宣言"

#End Region

#Region "静的メンバー変数"

#End Region

#Region "動的メンバー変数"
        ''' <summary>事務所ID</summary>
        Private columnJimushoID As DataColumn
        ''' <summary>内部ID</summary>
        Private columnNaibuID As DataColumn
        ''' <summary>データコード</summary>
        Private columnCODE As DataColumn
        ''' <summary>名称</summary>
        Private columnYAKUSYO As DataColumn
        ''' <summary>フリガナ</summary>
        Private columnFURIGANA As DataColumn
        ''' <summary>ダミー１</summary>
        Private columnDAMY1 As DataColumn
        ''' <summary>T1</summary>
        Private columnT1 As DataColumn
        ''' <summary>T2</summary>
        Private columnT2 As DataColumn
        ''' <summary>住所１</summary>
        Private columnADRESS1 As DataColumn
        ''' <summary>住所２</summary>
        Private columnADRESS2 As DataColumn
        ''' <summary>電話番号１</summary>
        Private columnTEL1 As DataColumn
        ''' <summary>電話番号２</summary>
        Private columnTEL2 As DataColumn
        ''' <summary>電話番号３</summary>
        Private columnTEL3 As DataColumn
        ''' <summary>加入者番号</summary>
        Private columnKANYUSHA As DataColumn
        ''' <summary>口座番号</summary>
        Private columnKOUZANO As DataColumn
        ''' <summary>指定番号</summary>
        Private columnSITEINO As DataColumn
        ''' <summary>ダミー２</summary>
        Private columnDAMY2 As DataColumn
        ''' <summary>行バージョン</summary>
        Private columnRowVersion As DataColumn
        ''' <summary>最終更新者ユーザID</summary>
        Private columnLastUpdateUserID As DataColumn
        ''' <summary>最終更新時刻</summary>
        Private columnLastUpdateTime As DataColumn

#End Region

        ''' <summary>
        ''' 行が変更されたときに発生するイベント
        ''' </summary>
        Public Event ESYAMASTRowChanged As ESYAMASTRowChangeEventHandler

        ''' <summary>
        ''' 行が変更されているときに発生するイベント
        ''' </summary>
        Public Event ESYAMASTRowChanging As ESYAMASTRowChangeEventHandler

        ''' <summary>
        ''' 行が削除されたときに発生するイベント
        ''' </summary>
        Public Event ESYAMASTRowDeleted As ESYAMASTRowChangeEventHandler

        ''' <summary>
        ''' 行が削除されているときに発生するイベント
        ''' </summary>
        Public Event ESYAMASTRowDeleting As ESYAMASTRowChangeEventHandler

#Region "コンストラクタ"

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Friend Sub New()
            ' The name ESYAMAST is the string the DataSet's InitVars and both deserialization
            ' paths look up, so it must stay in step with those literals.
            MyBase.New("ESYAMAST")
            ' Creates and adds the 20 typed columns. This path serves the DataSet's InitClass and
            ' CreateInstance.
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="table">テーブルオブジェクト</param>
        Friend Sub New(ByVal table As DataTable)
            ' Copies only table-level settings from the parsed table. No columns or rows are taken
            ' here; they arrive later when the owning DataSet merges the parsed one.
            MyBase.New(table.TableName)
            ' Reading table.DataSet needs the source table to belong to a DataSet, as the tables
            ' passed in by the deserialization paths do. Case sensitivity is set only where the
            ' source table overrode its DataSet's setting; otherwise this table keeps following
            ' whichever DataSet it joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If

            ' Locales are compared by name. For example, a table set to ja-JP inside a DataSet set
            ' to en-US differs, so ja-JP is copied, while a table that simply inherits en-US is
            ' left to inherit.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If

            ' Namespace follows the same rule and is copied only when the table overrode its
            ' DataSet's value.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If

            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
#End Region

#Region "静的プロパティ"

#End Region

#Region "動的プロパティ"
        ''' <summary>
        ''' 行のカウント数を返す
        ''' </summary>
        ''' <returns>行数</returns>
        <System.ComponentModel.BrowsableAttribute(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted until their changes are accepted, so it
                ' can exceed the number of live rows.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' JimushoIDフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                ' These Friend accessors give ESYAMASTRow its column names. Each returns the field
                ' set by InitClass or InitVars, so it is Nothing if InitVars ran against a schema
                ' that lacks the column.
                Return Me.columnJimushoID
            End Get
        End Property

        ''' <summary>
        ''' NaibuIDフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        ''' <summary>
        ''' CODEフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property CODEColumn() As DataColumn
            Get
                Return Me.columnCODE
            End Get
        End Property

        ''' <summary>
        ''' YAKUSYOフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property YAKUSYOColumn() As DataColumn
            Get
                Return Me.columnYAKUSYO
            End Get
        End Property

        ''' <summary>
        ''' FURIGANAフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property FURIGANAColumn() As DataColumn
            Get
                Return Me.columnFURIGANA
            End Get
        End Property

        ''' <summary>
        ''' DAMY1フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property DAMY1Column() As DataColumn
            Get
                Return Me.columnDAMY1
            End Get
        End Property

        ''' <summary>
        ''' T1フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property T1Column() As DataColumn
            Get
                Return Me.columnT1
            End Get
        End Property

        ''' <summary>
        ''' T2フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property T2Column() As DataColumn
            Get
                Return Me.columnT2
            End Get
        End Property

        ''' <summary>
        ''' ADRESS1フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property ADRESS1Column() As DataColumn
            Get
                Return Me.columnADRESS1
            End Get
        End Property

        ''' <summary>
        ''' ADRESS2フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property ADRESS2Column() As DataColumn
            Get
                Return Me.columnADRESS2
            End Get
        End Property

        ''' <summary>
        ''' TEL1フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property TEL1Column() As DataColumn
            Get
                Return Me.columnTEL1
            End Get
        End Property

        ''' <summary>
        ''' TEL2フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property TEL2Column() As DataColumn
            Get
                Return Me.columnTEL2
            End Get
        End Property

        ''' <summary>
        ''' TEL3フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property TEL3Column() As DataColumn
            Get
                Return Me.columnTEL3
            End Get
        End Property

        ''' <summary>
        ''' KANYUSHAフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property KANYUSHAColumn() As DataColumn
            Get
                Return Me.columnKANYUSHA
            End Get
        End Property

        ''' <summary>
        ''' KOUZANOフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property KOUZANOColumn() As DataColumn
            Get
                Return Me.columnKOUZANO
            End Get
        End Property

        ''' <summary>
        ''' SITEINOフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property SITEINOColumn() As DataColumn
            Get
                Return Me.columnSITEINO
            End Get
        End Property

        ''' <summary>
        ''' DAMY2フィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property DAMY2Column() As DataColumn
            Get
                Return Me.columnDAMY2
            End Get
        End Property

        ''' <summary>
        ''' RowVersionフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        ''' <summary>
        ''' LastUpdateUserIDフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        ''' <summary>
        ''' LastUpdateTimeフィールドオブジェクトにアクセスするプロパティ
        ''' </summary>
        ''' <returns>DataColumn オブジェクト</returns>
        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' インデックスを指定することで、テーブル行コレクションの中の該当する行
        ''' にアクセスするインデクサー
        ''' </summary>
        ''' <param name="index">インデックス</param>
        ''' <returns>ESYAMASTRow オブジェクト</returns>
        Public Default ReadOnly Property Item(ByVal index As Integer) As ESYAMASTRow
            Get
                ' The index is zero-based into Rows, and anything outside 0 to Count minus 1
                ' throws IndexOutOfRangeException. The cast holds because NewRowFromBuilder makes
                ' every row an ESYAMASTRow.
                Return CType(Me.Rows(index), ESYAMASTRow)
            End Get
        End Property
#End Region

#Region "静的メソッド"

#End Region

#Region "動的メソッド"

        ''' <summary>
        ''' レコードをテーブルに追加するメソッド
        ''' </summary>
        ''' <param name="row">ESYAMASTRow オブジェクト</param>
        Public Overloads Sub AddESYAMASTRow(ByVal row As ESYAMASTRow)
            ' Rows.Add throws if the row already belongs to a table, or if JimushoID or NaibuID is
            ' still DBNull, since both columns disallow nulls.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' レコードをテーブルに追加するメソッド
        ''' </summary>
        ''' <returns>ESYAMASTRow オブジェクト</returns>
        Public Overloads Function AddESYAMASTRow(ByVal JimushoID As String, _
                                                 ByVal NaibuID As Integer, _
                                                 ByVal CODE As String, _
                                                 ByVal YAKUSYO As String, _
                                                 ByVal FURIGANA As String, _
                                                 ByVal DAMY1 As String, _
                                                 ByVal T1 As String, _
                                                 ByVal T2 As String, _
                                                 ByVal ADRESS1 As String, _
                                                 ByVal ADRESS2 As String, _
                                                 ByVal TEL1 As String, _
                                                 ByVal TEL2 As String, _
                                                 ByVal TEL3 As String, _
                                                 ByVal KANYUSHA As String, _
                                                 ByVal KOUZANO As String, _
                                                 ByVal SITEINO As String, _
                                                 ByVal DAMY2 As String, _
                                                 ByVal RowVersion() As Byte, _
                                                 ByVal LastUpdateUserID As String, _
                                                 ByVal LastUpdateTime As Date _
                                                 ) As ESYAMASTRow
            ' NewRow goes through NewRowFromBuilder, so the detached row is already an
            ' ESYAMASTRow.
            Dim row As ESYAMASTRow = CType(Me.NewRow, ESYAMASTRow)
            ' ItemArray assigns by position, so this array must follow the column order. In the
            ' schema built by InitClass, index 0 is JimushoID, 1 is NaibuID, 17 is RowVersion and
            ' 19 is LastUpdateTime. Reordering columns without reordering this array would put
            ' values in the wrong columns or fail conversion, for example a string landing in
            ' NaibuID.
            Dim columnValuesArray() As Object = New Object() {JimushoID, _
                                                              NaibuID, _
                                                              CODE, _
                                                              YAKUSYO, _
                                                              FURIGANA, _
                                                              DAMY1, _
                                                              T1, _
                                                              T2, _
                                                              ADRESS1, _
                                                              ADRESS2, _
                                                              TEL1, _
                                                              TEL2, _
                                                              TEL3, _
                                                              KANYUSHA, _
                                                              KOUZANO, _
                                                              SITEINO, _
                                                              DAMY2, _
                                                              RowVersion, _
                                                              LastUpdateUserID, _
                                                              LastUpdateTime}
            ' Assigning ItemArray converts each value to its column's type. A value that cannot
            ' convert throws before the row is ever added.
            row.ItemArray = columnValuesArray
            ' The row is added only after every value is set, so the null checks on JimushoID and
            ' NaibuID see the final values.
            Me.Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' テーブルのIEnumeratorオブジェクトを取得するメソッド
        ''' </summary>
        ''' <returns>IEnumeratorオブジェクト</returns>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows, so For Each over the table yields the rows in collection order,
            ' including rows marked Deleted, each typed as Object.
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' テーブルがスキーマ構成をクローンするメソッド
        ''' </summary>
        ''' <returns>DataTable オブジェクト</returns>
        Public Overrides Function Clone() As DataTable
            ' The base Clone builds the copy through CreateInstance, which is why the cast to
            ' ESYAMASTDataTable succeeds. The copy has the schema but no rows.
            Dim cln As ESYAMASTDataTable = CType(MyBase.Clone, ESYAMASTDataTable)
            ' Rebinds the clone's column fields to its own columns by name.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable オブジェクトを作成するメソッド
        ''' </summary>
        ''' <returns>DataTable オブジェクト</returns>
        Protected Overrides Function CreateInstance() As DataTable
            ' Returning the typed class lets base operations that make a new table of the same
            ' kind, such as Clone, produce an ESYAMASTDataTable.
            Return New ESYAMASTDataTable()
        End Function

        ''' <summary>
        ''' 初期化関数
        ''' </summary>
        Friend Sub InitVars()
            ' Each field is fetched again by name. A name missing from Columns yields Nothing, and
            ' any row accessor using that field then throws NullReferenceException. These names
            ' must match the ones created in InitClass.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnYAKUSYO = MyBase.Columns("YAKUSYO")
            Me.columnFURIGANA = MyBase.Columns("FURIGANA")
            Me.columnDAMY1 = MyBase.Columns("DAMY1")
            Me.columnT1 = MyBase.Columns("T1")
            Me.columnT2 = MyBase.Columns("T2")
            Me.columnADRESS1 = MyBase.Columns("ADRESS1")
            Me.columnADRESS2 = MyBase.Columns("ADRESS2")
            Me.columnTEL1 = MyBase.Columns("TEL1")
            Me.columnTEL2 = MyBase.Columns("TEL2")
            Me.columnTEL3 = MyBase.Columns("TEL3")
            Me.columnKANYUSHA = MyBase.Columns("KANYUSHA")
            Me.columnKOUZANO = MyBase.Columns("KOUZANO")
            Me.columnSITEINO = MyBase.Columns("SITEINO")
            Me.columnDAMY2 = MyBase.Columns("DAMY2")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' テーブル内のスキーマ生成処理
        ''' </summary>
        Private Sub InitClass()
            ' Columns are added in this order, which fixes their ordinals from JimushoID at 0 to
            ' LastUpdateTime at 19. This four-argument DataColumn form sets no expression and maps
            ' the column to an XML element.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)

            ' NaibuID is the only Int32 column. Every other column apart from RowVersion and
            ' LastUpdateTime holds strings.
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)

            Me.columnCODE = New DataColumn("CODE", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE)

            Me.columnYAKUSYO = New DataColumn("YAKUSYO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYAKUSYO)

            Me.columnFURIGANA = New DataColumn("FURIGANA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFURIGANA)

            Me.columnDAMY1 = New DataColumn("DAMY1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY1)

            Me.columnT1 = New DataColumn("T1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT1)

            Me.columnT2 = New DataColumn("T2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT2)

            Me.columnADRESS1 = New DataColumn("ADRESS1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESS1)

            Me.columnADRESS2 = New DataColumn("ADRESS2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnADRESS2)

            Me.columnTEL1 = New DataColumn("TEL1", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEL1)

            Me.columnTEL2 = New DataColumn("TEL2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEL2)

            Me.columnTEL3 = New DataColumn("TEL3", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTEL3)

            Me.columnKANYUSHA = New DataColumn("KANYUSHA", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKANYUSHA)

            Me.columnKOUZANO = New DataColumn("KOUZANO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKOUZANO)

            Me.columnSITEINO = New DataColumn("SITEINO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSITEINO)

            Me.columnDAMY2 = New DataColumn("DAMY2", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY2)

            ' RowVersion holds a byte array. Its typed getter casts directly to Byte() rather than
            ' using a helper, so DBNull there throws.
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)

            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)

            ' LastUpdateTime is a DateTime column, and its typed getter casts with CType.
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)

            ' JimushoID and NaibuID are the only columns that reject DBNull. No column sets a
            ' DefaultValue, so a new row starts with DBNull in both, and adding it before setting
            ' them throws NoNullAllowedException. These two are also the only columns without
            ' IsNull and SetNull methods on the row.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' 新しい行を作成するメソッド
        ''' </summary>
        ''' <returns>DataRow オブジェクト</returns>
        Public Function NewESYAMASTRow() As ESYAMASTRow
            ' The row is created detached: it carries the schema but is not in Rows until passed
            ' to AddESYAMASTRow or Rows.Add.
            Return CType(Me.NewRow, ESYAMASTRow)
        End Function

        ''' <summary>
        ''' レコードからRowBuilderを生成して、行を生成するメソッド
        ''' </summary>
        ''' <param name="builder">DataRowBuilder オブジェクト</param>
        ''' <returns>DataRow オブジェクト</returns>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row the table creates, whether from NewRow, loading or merging, goes through
            ' here. That is what makes the ESYAMASTRow casts elsewhere succeed.
            Return New ESYAMASTRow(builder)
        End Function

        ''' <summary>
        ''' 行タイプを取得するメソッド
        ''' </summary>
        ''' <returns>Type オブジェクト</returns>
        Protected Overrides Function GetRowType() As Type
            ' Reports ESYAMASTRow to the base class as the row type, consistent with
            ' NewRowFromBuilder.
            Return GetType(ESYAMASTRow)
        End Function

        ''' <summary>
        ''' 行が変更されたときに発生するイベントメソッド
        ''' </summary>
        ''' <param name="e">DataRowChangeEventArgs オブジェクト</param>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' Base handling runs first, so standard RowChanged listeners are notified before typed
            ' ones.
            MyBase.OnRowChanged(e)
            ' ESYAMASTRowChangedEvent is the backing delegate Visual Basic declares for the event.
            ' When no handler is attached it is Nothing, and no event args object is built.
            If (Not (Me.ESYAMASTRowChangedEvent) Is Nothing) Then
                ' e.Row is cast to ESYAMASTRow, which holds for every row this table creates.
                RaiseEvent ESYAMASTRowChanged(Me, New ESYAMASTRowChangeEvent(CType(e.Row, ESYAMASTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' 行が変更されているときに発生するイベントメソッド
        ''' </summary>
        ''' <param name="e">DataRowChangeEventArgs オブジェクト</param>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Follows the same pattern for RowChanging: base notification first, then the typed
            ' event only when a handler exists. An exception thrown by a handler propagates to the
            ' code making the change.
            MyBase.OnRowChanging(e)
            If (Not (Me.ESYAMASTRowChangingEvent) Is Nothing) Then
                RaiseEvent ESYAMASTRowChanging(Me, New ESYAMASTRowChangeEvent(CType(e.Row, ESYAMASTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' 行が削除されたときに発生するイベントメソッド
        ''' </summary>
        ''' <param name="e">DataRowChangeEventArgs オブジェクト</param>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Raised after a row is deleted. The row in the args is then in the Deleted state, so
            ' reading its current values throws DeletedRowInaccessibleException.
            MyBase.OnRowDeleted(e)
            If (Not (Me.ESYAMASTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ESYAMASTRowDeleted(Me, New ESYAMASTRowChangeEvent(CType(e.Row, ESYAMASTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' 行が削除されるときに発生するイベントメソッド
        ''' </summary>
        ''' <param name="e">DataRowChangeEventArgs オブジェクト</param>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before the deletion completes, while the row's values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.ESYAMASTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ESYAMASTRowDeleting(Me, New ESYAMASTRowChangeEvent(CType(e.Row, ESYAMASTRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' 行をテーブルから取り除く処理
        ''' </summary>
        ''' <param name="row">DataRowオブジェクト</param>
        Public Sub RemoveESYAMASTRow(ByVal row As ESYAMASTRow)
            ' Rows.Remove deletes the row and accepts that change at once. The row leaves the
            ' collection with no Deleted state left behind for a later update to see, and it must
            ' belong to this table.
            Me.Rows.Remove(row)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' NkyDataIkoESYAMASTData Row Class
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESYAMASTRow
        Inherits DataRow

#Region "定数宣言"

#End Region

#Region "静的メンバー変数"

#End Region

#Region "動的メンバー変数"
        ''' <summary>レコードが使われているテーブルを取得するメンバー変数</summary>
        Private tableESYAMAST As ESYAMASTDataTable

#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="rb">RowBuilder</param>
        Friend Sub New(ByVal rb As DataRowBuilder)
            ' The base constructor ties the row to the table the builder carries.
            MyBase.New(rb)
            ' Caches the owning table as the typed class so every accessor can reach its column
            ' fields. The cast holds because only ESYAMASTDataTable.NewRowFromBuilder creates
            ' these rows.
            Me.tableESYAMAST = CType(Me.Table, ESYAMASTDataTable)
        End Sub

#End Region

#Region "静的プロパティ"

#End Region

#Region "動的プロパティ"
        ''' <summary>
        ''' JimushoIDフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                ' The N-prefixed properties read and write the raw field as Object and return
                ' DBNull.Value as it is. Each access looks the column up by its ColumnName.
                Return Me(Me.tableESYAMAST.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' JimushoIDフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property JimushoID() As String
            Get
                ' Passes the raw value through NStr. Unlike most typed getters below, this one has
                ' no Try block, since its column rejects DBNull once the row is added.
                Return NStr(Me(Me.tableESYAMAST.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' NaibuIDフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NNaibuID() As Object
            Get
                ' Returns a boxed Int32, or DBNull.Value on a new row that has not been given a
                ' value yet.
                Return Me(Me.tableESYAMAST.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' NaibuIDフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                ' NInt turns the raw value into an Integer for this getter, again with no Try
                ' block.
                Return NInt(Me(Me.tableESYAMAST.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableESYAMAST.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' CODEフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NCODE() As Object
            Get
                Return Me(Me.tableESYAMAST.CODEColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.CODEColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' CODEフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property CODE() As String
            Get
                ' Any InvalidCastException raised while reading and converting the value becomes a
                ' StrongTypingException carrying the original as its inner exception. Other
                ' exception types pass through unchanged.
                Try
                    Return NStr(Me(Me.tableESYAMAST.CODEColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The message states that the value cannot be retrieved because it is DBNull.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.CODEColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' YAKUSYOフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NYAKUSYO() As Object
            Get
                Return Me(Me.tableESYAMAST.YAKUSYOColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.YAKUSYOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' YAKUSYOフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property YAKUSYO() As String
            Get
                Try
                    ' YAKUSYO sits at ordinal 3 in the code-built schema. It uses the same
                    ' NStr-plus-catch pattern as CODE, so what it returns for DBNull is decided by
                    ' NStr.
                    Return NStr(Me(Me.tableESYAMAST.YAKUSYOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.YAKUSYOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' FURIGANAフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NFURIGANA() As Object
            Get
                Return Me(Me.tableESYAMAST.FURIGANAColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.FURIGANAColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' FURIGANAフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property FURIGANA() As String
            Get
                Try
                    ' FURIGANA, ordinal 4, follows the same wrapping. Only an InvalidCastException
                    ' is converted to StrongTypingException.
                    Return NStr(Me(Me.tableESYAMAST.FURIGANAColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.FURIGANAColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' DAMY1フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NDAMY1() As Object
            Get
                Return Me(Me.tableESYAMAST.DAMY1Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.DAMY1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' DAMY1フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property DAMY1() As String
            Get
                Try
                    ' DAMY1 is ordinal 5 and reads the same way. Its IsDAMY1Null and SetDAMY1Null
                    ' pair works on the same column.
                    Return NStr(Me(Me.tableESYAMAST.DAMY1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.DAMY1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' T1フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NT1() As Object
            Get
                Return Me(Me.tableESYAMAST.T1Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.T1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' T1フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property T1() As String
            Get
                Try
                    ' T1, ordinal 6, follows the same NStr conversion and catch.
                    Return NStr(Me(Me.tableESYAMAST.T1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.T1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' T2フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NT2() As Object
            Get
                Return Me(Me.tableESYAMAST.T2Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.T2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' T2フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property T2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.T2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.T2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' ADRESS1フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NADRESS1() As Object
            Get
                Return Me(Me.tableESYAMAST.ADRESS1Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.ADRESS1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' ADRESS1フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property ADRESS1() As String
            Get
                Try
                    ' ADRESS1 is ordinal 8 and ADRESS2 ordinal 9, and both getters follow the CODE
                    ' pattern.
                    Return NStr(Me(Me.tableESYAMAST.ADRESS1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.ADRESS1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' ADRESS2フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NADRESS2() As Object
            Get
                Return Me(Me.tableESYAMAST.ADRESS2Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.ADRESS2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' ADRESS2フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property ADRESS2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.ADRESS2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.ADRESS2Column.ColumnName) = Value
            End Set
        End Property


        ''' <summary>
        ''' TEL1フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NTEL1() As Object
            Get
                Return Me(Me.tableESYAMAST.TEL1Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.TEL1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' TEL1フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property TEL1() As String
            Get
                Try
                    ' TEL1 through TEL3 are ordinals 10 to 12, each read through NStr inside the
                    ' same catch.
                    Return NStr(Me(Me.tableESYAMAST.TEL1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.TEL1Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' TEL2フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NTEL2() As Object
            Get
                Return Me(Me.tableESYAMAST.TEL2Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.TEL2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' TEL2フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property TEL2() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.TEL2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.TEL2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' TEL3フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NTEL3() As Object
            Get
                Return Me(Me.tableESYAMAST.TEL3Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.TEL3Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' TEL3フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property TEL3() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.TEL3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.TEL3Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' KANYUSHAフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NKANYUSHA() As Object
            Get
                Return Me(Me.tableESYAMAST.KANYUSHAColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.KANYUSHAColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        '''  KANYUSHAフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property KANYUSHA() As String
            Get
                Try
                    ' KANYUSHA is ordinal 13. KOUZANO at 14 and SITEINO at 15 follow the same
                    ' pattern.
                    Return NStr(Me(Me.tableESYAMAST.KANYUSHAColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.KANYUSHAColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' KOUZANOフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NKOUZANO() As Object
            Get
                Return Me(Me.tableESYAMAST.KOUZANOColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.KOUZANOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' KOUZANOフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property KOUZANO() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.KOUZANOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.KOUZANOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' SITEINOフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NSITEINO() As Object
            Get
                Return Me(Me.tableESYAMAST.SITEINOColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.SITEINOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' SITEINOフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property SITEINO() As String
            Get
                Try
                    Return NStr(Me(Me.tableESYAMAST.SITEINOColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.SITEINOColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' DAMY2フィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NDAMY2() As Object
            Get
                Return Me(Me.tableESYAMAST.DAMY2Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.DAMY2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' DAMY2フィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property DAMY2() As String
            Get
                Try
                    ' DAMY2 is ordinal 16, the last string column before RowVersion.
                    Return NStr(Me(Me.tableESYAMAST.DAMY2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.DAMY2Column.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' RowVersionフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESYAMAST.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' RowVersionフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' CType of DBNull.Value to Byte() throws InvalidCastException, so a null
                    ' RowVersion surfaces here as StrongTypingException. Calling IsRowVersionNull
                    ' first avoids it.
                    Return CType(Me(Me.tableESYAMAST.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tableESYAMAST.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdateUserIDフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdateUserIDフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property LastUpdateUserID() As String
            Get
                Try
                    ' LastUpdateUserID is ordinal 18, and NStr converts its raw value just as for
                    ' the other string columns.
                    Return NStr(Me(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdateTimeフィールドにアクセスするプロパティ
        ''' </summary>
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' LastUpdateTimeフィールドにアクセスする(Null対応)プロパティ
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' A DBNull LastUpdateTime cannot be cast to Date, so reading it before a value
                    ' is stored raises StrongTypingException. IsLastUpdateTimeNull guards against
                    ' this.
                    Return CType(Me(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                ' Date is a value type, so this setter cannot store DBNull. SetLastUpdateTimeNull
                ' is how the field is cleared.
                Me(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region "静的メソッド"

#End Region

#Region "動的メソッド"
        ''' <summary>
        ''' CODEフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsCODENull() As Boolean
            ' IsNull checks the current value by column name. It returns True for a new row never
            ' assigned a CODE, since columns default to DBNull.
            Return Me.IsNull(Me.tableESYAMAST.CODEColumn.ColumnName)
        End Function

        ''' <summary>
        ''' CODEフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetCODENull()
            ' System.Convert.DBNull is DBNull.Value. After this, IsCODENull returns True, and the
            ' typed CODE getter's result depends on how NStr handles DBNull.
            Me(Me.tableESYAMAST.CODEColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' YAKUSYOフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsYAKUSYONull() As Boolean
            ' YAKUSYO can be tested and cleared like CODE, and so can every nullable column.
            Return Me.IsNull(Me.tableESYAMAST.YAKUSYOColumn.ColumnName)
        End Function

        ''' <summary>
        ''' YAKUSYOフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetYAKUSYONull()
            Me(Me.tableESYAMAST.YAKUSYOColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' FURIGANAフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsFURIGANANull() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.FURIGANAColumn.ColumnName)
        End Function

        ''' <summary>
        ''' FURIGANAフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetFURIGANANull()
            Me(Me.tableESYAMAST.FURIGANAColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' DAMY1フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsDAMY1Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.DAMY1Column.ColumnName)
        End Function

        ''' <summary>
        ''' DAMY1フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetDAMY1Null()
            Me(Me.tableESYAMAST.DAMY1Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' T1フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsT1Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.T1Column.ColumnName)
        End Function

        ''' <summary>
        ''' T1フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetT1Null()
            Me(Me.tableESYAMAST.T1Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' T2フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsT2Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.T2Column.ColumnName)
        End Function

        ''' <summary>
        ''' T2フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetT2Null()
            Me(Me.tableESYAMAST.T2Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' ADRESS1フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsADRESS1Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.ADRESS1Column.ColumnName)
        End Function

        ''' <summary>
        ''' ADRESS1フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetADRESS1Null()
            Me(Me.tableESYAMAST.ADRESS1Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' ADRESS2フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsADRESS2Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.ADRESS2Column.ColumnName)
        End Function

        ''' <summary>
        ''' ADRESS2フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetADRESS2Null()
            Me(Me.tableESYAMAST.ADRESS2Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' TEL1フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsTEL1Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.TEL1Column.ColumnName)
        End Function

        ''' <summary>
        ''' TEL1フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetTEL1Null()
            Me(Me.tableESYAMAST.TEL1Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' TEL2フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsTEL2Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.TEL2Column.ColumnName)
        End Function

        ''' <summary>
        ''' TEL2フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetTEL2Null()
            Me(Me.tableESYAMAST.TEL2Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' TEL3フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsTEL3Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.TEL3Column.ColumnName)
        End Function

        ''' <summary>
        ''' TEL3フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetTEL3Null()
            Me(Me.tableESYAMAST.TEL3Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' KANYUSHAフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsKANYUSHANull() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.KANYUSHAColumn.ColumnName)
        End Function

        ''' <summary>
        '''  KANYUSHAフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetKANYUSHANull()
            Me(Me.tableESYAMAST.KANYUSHAColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' KOUZANOフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsKOUZANONull() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.KOUZANOColumn.ColumnName)
        End Function

        ''' <summary>
        ''' KOUZANOフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetKOUZANONull()
            Me(Me.tableESYAMAST.KOUZANOColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' SITEINOフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsSITEINONull() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.SITEINOColumn.ColumnName)
        End Function

        ''' <summary>
        ''' SITEINOフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetSITEINONull()
            Me(Me.tableESYAMAST.SITEINOColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' DAMY2フィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsDAMY2Null() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.DAMY2Column.ColumnName)
        End Function

        ''' <summary>
        ''' DAMY2フィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetDAMY2Null()
            Me(Me.tableESYAMAST.DAMY2Column.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' RowVersionフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsRowVersionNull() As Boolean
            ' RowVersion has a null check like the string columns. Using it before the typed
            ' getter avoids the exception that getter raises on DBNull.
            Return Me.IsNull(Me.tableESYAMAST.RowVersionColumn.ColumnName)
        End Function

        ''' <summary>
        ''' RowVersionフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetRowVersionNull()
            ' Clearing RowVersion makes the typed RowVersion getter throw StrongTypingException
            ' until a new byte array is stored.
            Me(Me.tableESYAMAST.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub
        ''' <summary>
        ''' LastUpdateUserIDフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName)
        End Function

        ''' <summary>
        ''' LastUpdateUserIDフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESYAMAST.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' LastUpdateTimeフィールドがDBNullかどうかを判定するメソッド
        ''' </summary>
        Public Function IsLastUpdateTimeNull() As Boolean
            ' The guard to use before reading the typed LastUpdateTime, which cannot represent
            ' DBNull.
            Return Me.IsNull(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName)
        End Function

        ''' <summary>
        ''' LastUpdateTimeフィールドをクリアするメソッド
        ''' </summary>
        Public Sub SetLastUpdateTimeNull()
            ' After this, NLastUpdateTime returns DBNull.Value while the typed getter throws.
            Me(Me.tableESYAMAST.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' ESYAMASTRowChangeEvent クラス
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESYAMASTRowChangeEvent
        Inherits EventArgs

#Region "定数宣言"

#End Region

#Region "静的メンバー変数"

#End Region

#Region "動的メンバー変数"
        ''' <summary>レコード</summary>
        Private eventRow As ESYAMASTRow
        ''' <summary>DataRowAction</summary>
        Private eventAction As DataRowAction

#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="row">ESYAMASTRow オブジェクト</param>
        ''' <param name="action">DataRowAction オブジェクト</param>
        Public Sub New(ByVal row As ESYAMASTRow, ByVal action As DataRowAction)
            ' Stores the row and action as given. Both are exposed read-only, so handlers cannot
            ' replace them.
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

#End Region

#Region "静的プロパティ"

#End Region

#Region "動的プロパティ"
        ''' <summary>
        ''' レコードを取得するプロパティ
        ''' </summary>
        ''' <returns>ESYAMASTRow オブジェクト</returns>
        Public ReadOnly Property Row() As ESYAMASTRow
            Get
                ' The row the table passed in, already cast to ESYAMASTRow.
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' DataRowAction オブジェクトを取得するプロパティ
        ''' </summary>
        ''' <returns>DataRowAction オブジェクト</returns>
        Public ReadOnly Property Action() As DataRowAction
            Get
                ' The DataRowAction from the underlying event, such as Add, Change, Delete or
                ' Commit.
                Return Me.eventAction
            End Get
        End Property

#End Region

#Region "静的メソッド"

#End Region

#Region "動的メソッド"

#End Region

    End Class

#Region "Rowイベント定義"
    ''' <summary>
    ''' テーブル行が変更されたときに発生するイベントを定義
    ''' </summary>
    ''' <param name="sender">イベントが発生したオブジェクト</param>
    ''' <param name="e">ESYAMASTRowChangeEvent オブジェクト</param>
    Public Delegate Sub ESYAMASTRowChangeEventHandler(ByVal sender As Object, _
                                                      ByVal e As ESYAMASTRowChangeEvent)
#End Region

End Class

#End Region

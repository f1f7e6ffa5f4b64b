' Holds one typed table of 22 columns whose rows are keyed by the five columns JimushoID, NaibuID,
' KoumokuKbn, KoumokuID and StartYmd, and builds it by code, by deserialization or from XML. The
' outer DataSet caches its table in a field, the table caches its DataColumn objects in fields,
' and each row caches its table. Every path that rebuilds the schema (binary deserialization,
' ReadXmlSerializable, Clone, removing a table) must therefore end in InitVars, or the cached
' references go stale or stay Nothing. Rows are created through NewRowFromBuilder so that every
' row in the table is an M_NkyShoyoShikyuRow. Rows are read and written through typed properties
' or through the raw "N" properties. The table's four typed row events wrap the base DataTable
' events.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Xml
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''賞与支給項目データセット の概要の説明です
'''</summary>
<Serializable(), _
 DesignerCategory("code"), _
 ToolboxItem(True), _
 DebuggerStepThrough()> _
Public Class NkyShoyoShikyuData
    Inherits DataSet

    ''' <summary>
    ''' DataSet 名称
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyShoyoShikyuData"

    '''<summary>
    '''DataTable M_NkyShoyoShikyu
    '''</summary>
    Private tableM_NkyShoyoShikyu As M_NkyShoyoShikyuDataTable

#Region " デフォルトコンストラクター"
    '''<summary>
    '''デフォルトコンストラクタ
    ''' </summary>
    Public Sub New()
        ' The base DataSet constructor gives an empty DataSet; InitClass then fixes the DataSet
        ' settings and adds the one typed table, so a new instance always has M_NkyShoyoShikyu
        ' ready and its field bound.
        MyBase.new()
        InitClass()
        ' One delegate serves both the Tables and the Relations collections, so any structural
        ' change reaches SchemaChanged, which only acts on removals.
        Dim schemaChangedDelegate As New CollectionChangeEventHandler(AddressOf SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub
#End Region

#Region " ISerializable 用のコンストラクター メンバー"
    '''<summary>
    '''ISerializable コンストラクタ
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        ' Deserialization path: the schema travels as an XML string under "XmlSchema" and the row
        ' data is restored afterwards by GetSerializationData.
        MyBase.new()
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))
        ' When a schema string is present, the typed table is rebuilt from it; otherwise the Else
        ' branch builds the default schema exactly as the default constructor does.
        If (strSchema Is Nothing) = False Then
            Dim ds As DataSet = New DataSet()
            ' The schema is first loaded into a plain DataSet so the typed table can be created as
            ' a copy of the table it describes, rather than loading it straight into this
            ' instance.
            ds.ReadXmlSchema(New XmlTextReader(New StringReader(strSchema)))
            ' The typed table is added before Merge, so Merge finds a table of the same name and
            ' fills this typed instance with columns and rows instead of creating a plain
            ' DataTable. The copy constructor creates no columns, so the columns also come from
            ' Merge.
            If (ds.Tables("M_NkyShoyoShikyu") Is Nothing) = False Then Tables.Add(New M_NkyShoyoShikyuDataTable(ds.Tables("M_NkyShoyoShikyu")))
            ' The DataSet-level settings come from the loaded schema, not from InitClass, so a
            ' schema saved with another locale or case setting keeps it after the round trip.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' EnforceConstraints is copied before Merge, so the merged data is checked against
            ' whatever constraint setting the schema carried.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False, incoming values overwrite existing ones.
            ' MissingSchemaAction.Add lets Merge add every column the typed table lacks, which
            ' here is all of them.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Binds the table field and, through the table's InitVars, its column fields now that
            ' Merge has created the columns. If the schema held no M_NkyShoyoShikyu table, the
            ' field stays Nothing.
            Me.InitVars()
        Else
            ' Fallback when no schema string was stored: the same layout the default constructor
            ' produces.
            InitClass()
        End If
        ' Restores the serialized row data into the tables that now exist, which is why this call
        ' has to follow the schema setup above.
        Me.GetSerializationData(info, context)
        Dim schemaChangedDelegate As New CollectionChangeEventHandler(AddressOf SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedDelegate
        AddHandler Me.Relations.CollectionChanged, schemaChangedDelegate
    End Sub
#End Region

#Region " プロパティ定義 "

#Region " M_NkyShoyoShikyu "
    ''' <summary>
    ''' Hidden from property grids; Content visibility makes designer serialization look inside the
    ''' table object instead of assigning a new one.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyShoyoShikyu() As M_NkyShoyoShikyuDataTable
        Get
            ' Returns the cached field, which is Nothing after the table has been removed from
            ' Tables (SchemaChanged re-runs InitVars) or when a deserialized schema held no such
            ' table.
            Return Me.tableM_NkyShoyoShikyu
        End Get
    End Property
#End Region

#End Region

#Region " DataSet のコピーを返す Clone メンバー"
    '''<summary>
    '''Clone は、デザイナ環境でのみ使用する内部的な構造メンバーです
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        ' The base Clone produces an instance of this derived type with the schema but no data;
        ' its cached table field must then be pointed at the table the copy actually holds.
        Dim cln As NkyShoyoShikyuData = CType(MyBase.Clone, NkyShoyoShikyuData)
        ' Without this call the clone's M_NkyShoyoShikyu property could refer to a table that is
        ' no longer in the clone's Tables collection.
        cln.InitVars()
        Return cln
    End Function
#End Region

#Region " テーブルスキーマを保持しているかどうかを示す値を返す ShouldSerializeTables メンバ "
    ''' <summary>
    ''' Returning False keeps designer code generation from writing out the Tables collection; the
    ''' constructors create the typed table themselves.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
#End Region

#Region " テーブルスキーマを保持しているかどうかを示す値を返す ShouldSerializeRelations メンバー"
    ''' <summary>
    ''' Same reasoning as ShouldSerializeTables: the DataSet defines no relations, and the designer
    ''' is told not to emit any.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
#End Region

#Region " Read/Write 用のスキーマを定義した System.Xml.XmlReadMode を返す ReadXmlSerializable メンバー "
    ''' <summary>
    ''' XML read path, parallel to the deserialization constructor but with schema and data arriving
    ''' together in one XmlReader.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset removes the existing tables, which fires SchemaChanged and sets the table field to
        ' Nothing until InitVars runs at the end.
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ' Reading into a plain DataSet first lets the typed table be created as a copy before the
        ' data is merged into this instance.
        ds.ReadXml(reader)
        ' Added before Merge for the same reason as in the deserialization constructor: Merge must
        ' find this typed table by name and fill it.
        If (ds.Tables("M_NkyShoyoShikyu") Is Nothing) = False Then Tables.Add(New M_NkyShoyoShikyuDataTable(ds.Tables("M_NkyShoyoShikyu")))
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Brings in the columns (the copy constructor made none) and the rows, overwriting nothing
        ' because Reset emptied this instance first.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Rebinds the table and column fields; typed row properties would otherwise throw on a
        ' Nothing column reference.
        InitVars()
    End Sub
#End Region

#Region " 構造を返す GetSchemaSerializable メンバー"
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        ' Produces the schema by writing it out and reading it back, so the XmlSchema returned
        ' always matches the current DataSet layout.
        Dim stream As MemoryStream = New MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The stream must be rewound after writing; reading from the end position would find no
        ' schema to parse.
        stream.Position = 0
        ' A Nothing validation handler means a malformed schema raises an exception here instead
        ' of being reported through a callback.
        Return System.Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function
#End Region

#Region " DataSet 内のテーブルを参照する InitVars メンバ"
    ''' <summary>
    ''' Refreshes the cached table field from Tables by name. The CType yields Nothing when no table
    ''' of that name exists, and the table's own InitVars is then skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_NkyShoyoShikyu = CType(Me.Tables("M_NkyShoyoShikyu"), M_NkyShoyoShikyuDataTable)
        ' Guard needed after a removal or a schema without this table; calling InitVars on Nothing
        ' would throw.
        If (tableM_NkyShoyoShikyu Is Nothing) = False Then
            tableM_NkyShoyoShikyu.InitVars()
        End If
    End Sub
#End Region

#Region " DataSet 内のテーブルの生成を処理する InitClass メンバ"
    ''' <summary>
    ''' Default schema used by the default constructor and by deserialization when no schema string
    ''' was stored.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' A fixed culture makes string comparisons and sorting inside the DataSet independent of
        ' the machine's regional settings.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        ' Case-insensitive comparison also applies to the key constraint, since the table inherits
        ' this setting. Rows with JimushoID "ab" and "AB" and equal other key values count as
        ' duplicates.
        Me.CaseSensitive = False
        ' With constraints enforced, duplicate keys and DBNull in key columns are rejected as soon
        ' as a row is added or changed, not only on a later check.
        Me.EnforceConstraints = True

        ' The field is set directly here instead of through InitVars, because the table is created
        ' by this code and its constructor has already bound its columns.
        Me.tableM_NkyShoyoShikyu = New M_NkyShoyoShikyuDataTable()
        Me.Tables.Add(tableM_NkyShoyoShikyu)
    End Sub
#End Region

#Region " プロパティの内部を使用しているオブジェクトの値を返す ShouldSerializeM_NkyShoyoShikyu メンバ"
    ''' <summary>
    ''' Found by the designer through the ShouldSerialize naming convention for the M_NkyShoyoShikyu
    ''' property; False keeps the designer from writing that property out.
    ''' </summary>
    Private Function ShouldSerializeM_NkyShoyoShikyu() As Boolean
        Return False
    End Function
#End Region

#Region " スキーマ情報の消去を通知する SchemaChanged メンバ"
    ''' <summary>
    ''' Handles changes to both Tables and Relations. Only a removal can leave the cached table
    ''' field pointing at a table that is gone.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Add and Refresh actions are ignored; after a removal InitVars looks the table up again
        ' by name and sets the field to Nothing when it is gone.
        If e.Action = CollectionChangeAction.Remove Then
            InitVars()
        End If
    End Sub
#End Region

#Region " デリゲート定義 "

#Region " M_NkyShoyoShikyuRowChangeEventHandler "
    ''' <summary>
    ''' Typed signature shared by the table's four row events, so handlers receive the row already
    ''' cast to M_NkyShoyoShikyuRow.
    ''' </summary>
    Public Delegate Sub M_NkyShoyoShikyuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShoyoShikyuRowChangeEvent)
#End Region

#End Region

#Region " DataTable クラス定義 "

    '''<summary>
    '''DataTable M_NkyShoyoShikyu クラス
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyShoyoShikyuDataTable
        Inherits DataTable
        Implements IEnumerable

#Region " DataColumn の定義 "
        ''' <summary>
        ''' Cached column references, set by InitClass on creation and by InitVars after any schema
        ''' rebuild; the row properties read ColumnName through them.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnKoumokuKbn As DataColumn
        Private columnKoumokuID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnKoumokuName As DataColumn
        Private columnKoumokuUseFlg As DataColumn
        Private columnKoumokuZokuseiCode As DataColumn
        Private columnKagenKbn As DataColumn
        Private columnChinginShukeiKbn As DataColumn
        Private columnHoushuShukeiKbn As DataColumn
        Private columnTitlePrintKbn As DataColumn
        Private columnKeisanShikiUseFlg As DataColumn
        Private columnKeisanTableUseFlg As DataColumn
        Private columnKeisanLevel As DataColumn
        Private columnShikyuHasuShori As DataColumn
        Private columnHyojiJunjo As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn
        Private columnKazeiKbn As DataColumn
#End Region

#Region " デフォルトコンストラクタ "
        ''' <summary>
        ''' Used by the DataSet's InitClass and by CreateInstance; InitClass builds all 22 columns,
        ''' the key constraint and the non-null rules.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyShoyoShikyu")
            Me.InitClass()
        End Sub
#End Region

#Region " DataTable のコピーを行るコンストラクタ "
        ''' <summary>
        ''' Copy constructor used when rebuilding from a loaded schema. It copies table-level
        ''' settings only; columns, key and rows arrive later through Merge, followed by InitVars.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.new(table.TableName)
            ' The table argument must belong to a DataSet, since its settings are compared with
            ' table.DataSet. Case sensitivity is copied only when it differs, so otherwise the
            ' table keeps following its DataSet.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture names; an explicit locale is copied only when
            ' the source table overrode the DataSet's.
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression are copied unconditionally, as they
            ' have no DataSet-level value to fall back on.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
#End Region

#Region " テーブルの有効チェック Count メンバー "
        ''' <summary>
        ''' Same value as Rows.Count, hidden from property grids.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
#End Region

#Region " DataColumn メンバー "
        '''<summary>
        ''' 事務所ID
        ''' </summary>
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        '''<summary>
        ''' 内部ID
        ''' </summary>
        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        '''<summary>
        ''' 項目区分
        ''' </summary>
        Friend ReadOnly Property KoumokuKbnColumn() As DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        '''<summary>
        ''' 項目ID
        ''' </summary>
        Friend ReadOnly Property KoumokuIDColumn() As DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        '''<summary>
        ''' 開始年月日
        ''' </summary>
        Friend ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        '''<summary>
        ''' 終了年月日
        ''' </summary>
        Friend ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        '''<summary>
        ''' 項目名称（漢字）
        ''' </summary>
        Friend ReadOnly Property KoumokuNameColumn() As DataColumn
            Get
                Return Me.columnKoumokuName
            End Get
        End Property

        '''<summary>
        ''' 項目使用フラグ
        ''' </summary>
        Friend ReadOnly Property KoumokuUseFlgColumn() As DataColumn
            Get
                Return Me.columnKoumokuUseFlg
            End Get
        End Property

        '''<summary>
        ''' 項目属性CD
        ''' </summary>
        Friend ReadOnly Property KoumokuZokuseiCodeColumn() As DataColumn
            Get
                Return Me.columnKoumokuZokuseiCode
            End Get
        End Property

        '''<summary>
        ''' 課限区分
        ''' </summary>
        Friend ReadOnly Property KagenKbnColumn() As DataColumn
            Get
                Return Me.columnKagenKbn
            End Get
        End Property

        '''<summary>
        ''' 課税区分
        ''' </summary>
        Friend ReadOnly Property KazeiKbnColumn() As DataColumn
            Get
                Return Me.columnKazeiKbn
            End Get
        End Property

        '''<summary>
        ''' 賃金集計区分
        ''' </summary>
        Friend ReadOnly Property ChinginShukeiKbnColumn() As DataColumn
            Get
                Return Me.columnChinginShukeiKbn
            End Get
        End Property

        '''<summary>
        ''' 報酬集計区分
        ''' </summary>
        Friend ReadOnly Property HoushuShukeiKbnColumn() As DataColumn
            Get
                Return Me.columnHoushuShukeiKbn
            End Get
        End Property

        '''<summary>
        ''' タイトル印字区分
        ''' </summary>
        Friend ReadOnly Property TitlePrintKbnColumn() As DataColumn
            Get
                Return Me.columnTitlePrintKbn
            End Get
        End Property

        '''<summary>
        ''' 計算式使用フラグ
        ''' </summary>
        Friend ReadOnly Property KeisanShikiUseFlgColumn() As DataColumn
            Get
                Return Me.columnKeisanShikiUseFlg
            End Get
        End Property

        '''<summary>
        ''' 計算テーブル使用フラグ
        ''' </summary>
        Friend ReadOnly Property KeisanTableUseFlgColumn() As DataColumn
            Get
                Return Me.columnKeisanTableUseFlg
            End Get
        End Property

        '''<summary>
        ''' 計算処理順
        ''' </summary>
        Friend ReadOnly Property KeisanLevelColumn() As DataColumn
            Get
                Return Me.columnKeisanLevel
            End Get
        End Property

        '''<summary>
        ''' 支給額端数処理
        ''' </summary>
        Friend ReadOnly Property ShikyuHasuShoriColumn() As DataColumn
            Get
                Return Me.columnShikyuHasuShori
            End Get
        End Property

        '''<summary>
        ''' 表示順序
        ''' </summary>
        Friend ReadOnly Property HyojiJunjoColumn() As DataColumn
            Get
                Return Me.columnHyojiJunjo
            End Get
        End Property

        '''<summary>
        ''' 行バージョン
        ''' </summary>
        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        '''<summary>
        ''' 最終更新ユーザーID
        ''' </summary>
        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        '''<summary>
        ''' 最終更新日時
        ''' </summary>
        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
#End Region

#Region " Item プロパティ "
        ''' <summary>
        ''' Positional access cast to the typed row; an index outside 0 to Count - 1 throws from the
        ''' underlying row collection.
        ''' </summary>
        Public Default Readonly Property Item(ByVal index As Integer) As M_NkyShoyoShikyuRow
            Get
                Return CType(Me.Rows(index), M_NkyShoyoShikyuRow)
            End Get
        End Property
#End Region

#Region " 行変更イベントの定義 "
        ''' <summary>
        ''' Raised from the On* overrides below after the base event, and only when at least one
        ''' handler is attached.
        ''' </summary>
        Public Event M_NkyShoyoShikyuRowChanged As M_NkyShoyoShikyuRowChangeEventHandler
        Public Event M_NkyShoyoShikyuRowChanging As M_NkyShoyoShikyuRowChangeEventHandler
        Public Event M_NkyShoyoShikyuRowDeleted As M_NkyShoyoShikyuRowChangeEventHandler
        Public Event M_NkyShoyoShikyuRowDeleting As M_NkyShoyoShikyuRowChangeEventHandler
#End Region

#Region " 行追加、行検索、行削除の定義 "

        '''<summary>
        ''' 行追加メソッド（M_NkyShoyoShikyuRow）
        ''' </summary>
        ''' <param name="row">M_NkyShoyoShikyuRow</param>
        Public Overloads Sub AddM_NkyShoyoShikyuRow(ByVal row As M_NkyShoyoShikyuRow)
            ' The row must have come from this table's NewM_NkyShoyoShikyuRow. Key uniqueness and
            ' non-null key rules are checked here, so a duplicate key throws instead of adding.
            Me.Rows.Add(row)
        End Sub

        '''<summary>
        ''' 行追加メソッド
        ''' </summary>
        ''' <param name="JimushoID">JimushoID</param>
        ''' <param name="NaibuID">NaibuID</param>
        ''' <param name="KoumokuKbn">KoumokuKbn</param>
        ''' <param name="KoumokuID">KoumokuID</param>
        ''' <param name="StartYmd">StartYmd</param>
        ''' <param name="EndYmd">EndYmd</param>
        ''' <param name="KoumokuName">KoumokuName</param>
        ''' <param name="KoumokuUseFlg">KoumokuUseFlg</param>
        ''' <param name="KoumokuZokuseiCode">KoumokuZokuseiCode</param>
        ''' <param name="KagenKbn">KagenKbn</param>
        ''' <param name="KazeiKbn">KazeiKbn</param>
        ''' <param name="ChinginShukeiKbn">ChinginShukeiKbn</param>
        ''' <param name="HoushuShukeiKbn">HoushuShukeiKbn</param>
        ''' <param name="TitlePrintKbn">TitlePrintKbn</param>
        ''' <param name="KeisanShikiUseFlg">KeisanShikiUseFlg</param>
        ''' <param name="KeisanTableUseFlg">KeisanTableUseFlg</param>
        ''' <param name="KeisanLevel">KeisanLevel</param>
        ''' <param name="ShikyuHasuShori">ShikyuHasuShori</param>
        ''' <param name="HyojiJunjo">HyojiJunjo</param>
        ''' <param name="RowVersion">RowVersion</param>
        ''' <param name="LastUpdateUserID">LastUpdateUserID</param>
        ''' <param name="LastUpdateTime">LastUpdateTime</param>
        ''' <returns>M_NkyShoyoShikyuRow</returns>
        Public Overloads Function AddM_NkyShoyoShikyuRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal KoumokuName As String, ByVal KoumokuUseFlg As Boolean, ByVal KoumokuZokuseiCode As String, ByVal KagenKbn As String, ByVal KazeiKbn As Boolean, ByVal ChinginShukeiKbn As String, ByVal HoushuShukeiKbn As String, ByVal TitlePrintKbn As String, ByVal KeisanShikiUseFlg As Boolean, ByVal KeisanTableUseFlg As Boolean, ByVal KeisanLevel As Integer, ByVal ShikyuHasuShori As String, ByVal HyojiJunjo As Integer, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyShoyoShikyuRow
            ' NewRow goes through NewRowFromBuilder, which is why the cast to the typed row always
            ' succeeds.
            Dim rowM_NkyShoyoShikyuRow As M_NkyShoyoShikyuRow = CType(Me.NewRow, M_NkyShoyoShikyuRow)
            ' ItemArray is positional, so this order must match the order in which InitClass adds
            ' the columns, with KazeiKbn after KagenKbn. Swapping columns there would silently put
            ' values into the wrong fields. Value-type parameters such as NaibuID cannot carry
            ' DBNull, so 0 is stored as a real 0.
            rowM_NkyShoyoShikyuRow.ItemArray = New Object() {JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd, EndYmd, KoumokuName, KoumokuUseFlg, KoumokuZokuseiCode, KagenKbn, KazeiKbn, ChinginShukeiKbn, HoushuShukeiKbn, TitlePrintKbn, KeisanShikiUseFlg, KeisanTableUseFlg, KeisanLevel, ShikyuHasuShori, HyojiJunjo, RowVersion, LastUpdateUserID, LastUpdateTime}
            ' Constraints are checked on add; if two calls pass "A", 1, "K", 5, "S" as the first
            ' five values, the second throws and its row is not added.
            Me.Rows.Add(rowM_NkyShoyoShikyuRow)
            Return rowM_NkyShoyoShikyuRow
        End Function

        '''<summary>
        ''' 行検索メソッド
        ''' </summary>
        ''' <param name="JimushoID">JimushoID</param>
        ''' <param name="NaibuID">NaibuID</param>
        ''' <param name="KoumokuKbn">KoumokuKbn</param>
        ''' <param name="KoumokuID">KoumokuID</param>
        ''' <param name="StartYmd">StartYmd</param>
        ''' <returns>M_NkyShoyoShikyuRow</returns>
        Public Function FindByJimushoIDNaibuIDKoumokuKbnKoumokuIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal StartYmd As String) As M_NkyShoyoShikyuRow
            ' Looks up the primary key set by the UniqueConstraint in InitClass. Values must
            ' follow the key column order, and Nothing is returned when no row matches. With
            ' CaseSensitive False, JimushoID "ab" finds a row stored as "AB".
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd}), M_NkyShoyoShikyuRow)
        End Function

        '''<summary>
        ''' 行削除メソッド
        ''' </summary>
        ''' <param name="row">M_NkyShoyoShikyuRow</param>
        Public Sub RemoveM_NkyShoyoShikyuRow(ByVal row As M_NkyShoyoShikyuRow)
            ' Removes the row from the collection outright, so it will not show up as a Deleted
            ' row when changes are gathered; use the row's Delete for that.
            Me.Rows.Remove(row)
        End Sub

#End Region

#Region " GetEnumerator メンバ "
        ''' <summary>
        ''' Enumerates the base row collection, so the items are M_NkyShoyoShikyuRow instances typed
        ''' as Object.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
#End Region

#Region " DataTable のコピーを返す Clone メンバー "
        '''<summary>
        '''Clone は、デザイナ環境でのみ使用する内部的な構造メンバーです。
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            ' The base Clone builds the copy through CreateInstance and copies the schema;
            ' InitVars then binds the copy's column fields to the copy's own columns.
            Dim cln As M_NkyShoyoShikyuDataTable = CType(MyBase.Clone, M_NkyShoyoShikyuDataTable)
            cln.InitVars()
            Return cln
        End Function
#End Region

#Region " CreateInstance メンバー "
        '''<summary>
        '''新しい M_NkyShoyoShikyuDataTable のインスタンスを生成します。
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            ' Lets base operations such as Clone create the typed table instead of a plain
            ' DataTable.
            Return New M_NkyShoyoShikyuDataTable()
        End Function
#End Region

#Region " DataTable 内の DataColumn を参照する InitVars メンバー "
        ''' <summary>
        ''' Binds the column fields by name after columns were created outside InitClass (Merge or
        ''' Clone). A missing column leaves its field Nothing, and any row property that uses it
        ''' then throws.
        ''' </summary>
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
            Me.columnKagenKbn = MyBase.Columns("KagenKbn")
            Me.columnKazeiKbn = MyBase.Columns("KazeiKbn")
            Me.columnChinginShukeiKbn = MyBase.Columns("ChinginShukeiKbn")
            Me.columnHoushuShukeiKbn = MyBase.Columns("HoushuShukeiKbn")
            Me.columnTitlePrintKbn = MyBase.Columns("TitlePrintKbn")
            Me.columnKeisanShikiUseFlg = MyBase.Columns("KeisanShikiUseFlg")
            Me.columnKeisanTableUseFlg = MyBase.Columns("KeisanTableUseFlg")
            Me.columnKeisanLevel = MyBase.Columns("KeisanLevel")
            Me.columnShikyuHasuShori = MyBase.Columns("ShikyuHasuShori")
            Me.columnHyojiJunjo = MyBase.Columns("HyojiJunjo")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
#End Region

#Region " DataTable 内の DataColumn の生成を処理する InitClass メンバー "
        ''' <summary>
        ''' Creates the 22 columns in the order ItemArray in AddM_NkyShoyoShikyuRow relies on, then
        ''' the key constraint and the non-null rules.
        ''' </summary>
        Private Sub InitClass()
            ' MappingType.Element makes each column an XML element when the data is written or
            ' read as XML.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)

            Me.columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)

            Me.columnKoumokuKbn = New DataColumn("KoumokuKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)

            Me.columnKoumokuID = New DataColumn("KoumokuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)

            Me.columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)

            Me.columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)

            Me.columnKoumokuName = New DataColumn("KoumokuName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuName)

            Me.columnKoumokuUseFlg = New DataColumn("KoumokuUseFlg", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuUseFlg)

            Me.columnKoumokuZokuseiCode = New DataColumn("KoumokuZokuseiCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuZokuseiCode)

            Me.columnKagenKbn = New DataColumn("KagenKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKagenKbn)

            Me.columnKazeiKbn = New DataColumn("KazeiKbn", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiKbn)

            Me.columnChinginShukeiKbn = New DataColumn("ChinginShukeiKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChinginShukeiKbn)

            Me.columnHoushuShukeiKbn = New DataColumn("HoushuShukeiKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuShukeiKbn)

            Me.columnTitlePrintKbn = New DataColumn("TitlePrintKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTitlePrintKbn)

            Me.columnKeisanShikiUseFlg = New DataColumn("KeisanShikiUseFlg", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanShikiUseFlg)

            Me.columnKeisanTableUseFlg = New DataColumn("KeisanTableUseFlg", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanTableUseFlg)

            Me.columnKeisanLevel = New DataColumn("KeisanLevel", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisanLevel)

            Me.columnShikyuHasuShori = New DataColumn("ShikyuHasuShori", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuHasuShori)

            Me.columnHyojiJunjo = New DataColumn("HyojiJunjo", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHyojiJunjo)

            ' Byte array column; its typed getter casts instead of going through a NullReplace
            ' helper.
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)

            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)

            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)

            ' The last argument True makes this five-column constraint the table's primary key,
            ' which Rows.Find in FindByJimushoIDNaibuIDKoumokuKbnKoumokuIDStartYmd needs.
            Me.Constraints.Add(New UniqueConstraint("NkyShoyoShikyuDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKoumokuKbn, Me.columnKoumokuID, Me.columnStartYmd}, True))
            ' The five key columns reject DBNull. That is why the row class has Is...Null and
            ' Set...Null methods only for the other 17 columns.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKoumokuKbn.AllowDBNull = False
            Me.columnKoumokuID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub
#End Region

#Region " 新しい行を生成する NewM_NkyShoyoShikyuRow メンバー "
        ''' <summary>
        ''' Creates a detached typed row with this table's schema; it joins the table only through
        ''' AddM_NkyShoyoShikyuRow or Rows.Add.
        ''' </summary>
        Public Function NewM_NkyShoyoShikyuRow() As M_NkyShoyoShikyuRow
            Return CType(Me.NewRow, M_NkyShoyoShikyuRow)
        End Function
#End Region

#Region " 新しい行を生成する NewRowFromBuilder メンバー "
        ''' <summary>
        ''' Called by the base NewRow for every row this table creates, so each row is an
        ''' M_NkyShoyoShikyuRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyShoyoShikyuRow(builder)
        End Function
#End Region

#Region " スキーマを返す GetRowType メンバー "
        ''' <summary>
        ''' Lets the base class build arrays of the typed row type instead of plain DataRow.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyShoyoShikyuRow)
        End Function
#End Region

#Region " 行変更時に発生する OnRowChanged メンバー "
        ''' <summary>
        ''' The base handler runs first, so base RowChanged subscribers see the change before the
        ''' typed event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The hidden backing field of the event is checked so the event argument object is
            ' only allocated when someone listens.
            If Not (Me.M_NkyShoyoShikyuRowChangedEvent Is Nothing) Then
                RaiseEvent M_NkyShoyoShikyuRowChanged(Me, New M_NkyShoyoShikyuRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuRow), e.Action))
            End If
        End Sub
#End Region

#Region " 行変更前に発生する OnRowChanging メンバー "
        ''' <summary>
        ''' Raised before a change is committed; an exception thrown by a handler stops the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.M_NkyShoyoShikyuRowChangingEvent Is Nothing) Then
                RaiseEvent M_NkyShoyoShikyuRowChanging(Me, New M_NkyShoyoShikyuRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuRow), e.Action))
            End If
        End Sub
#End Region

#Region " 行削除時に発生する OnRowDeleted メンバー "
        ''' <summary>
        ''' The row passed on is already in the Deleted state, so reading its current values through
        ''' the typed properties will fail.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.M_NkyShoyoShikyuRowDeletedEvent Is Nothing) Then
                RaiseEvent M_NkyShoyoShikyuRowDeleted(Me, New M_NkyShoyoShikyuRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuRow), e.Action))
            End If
        End Sub
#End Region

#Region " 行削除前に発生する OnRowDeleting メンバー "
        ''' <summary>
        ''' Raised before deletion while the row's values can still be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.M_NkyShoyoShikyuRowDeletingEvent Is Nothing) Then
                RaiseEvent M_NkyShoyoShikyuRowDeleting(Me, New M_NkyShoyoShikyuRowChangeEvent(CType(e.Row, M_NkyShoyoShikyuRow), e.Action))
            End If
        End Sub
#End Region

    End Class
#End Region

#Region " DataRow クラス定義 "

    '''<summary>
    ''' DataSet:NkyShoyoShikyuData.M_NkyShoyoShikyuRow クラス
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyShoyoShikyuRow
        Inherits DataRow

#Region " 内部変数定義 "
        ''' <summary>
        ''' Cached once in the constructor; every typed property goes through it to reach the column
        ''' definitions.
        ''' </summary>
        Private tableM_NkyShoyoShikyu As M_NkyShoyoShikyuDataTable

#End Region

#Region " デフォルトコンストラクタ "
        ''' <summary>
        ''' Called only from the table's NewRowFromBuilder, so MyBase.Table is always an
        ''' M_NkyShoyoShikyuDataTable and the cast below succeeds.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Relies on the table's column fields being bound; if InitVars has not run after a
            ' schema rebuild, the properties below throw on a Nothing column.
            Me.tableM_NkyShoyoShikyu = CType(MyBase.Table, M_NkyShoyoShikyuDataTable)
        End Sub
#End Region

#Region " JimushoID メンバー "

        '''<summary>
        ''' null 許容チェックなしの JimushoID
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                ' Raw accessor: returns the stored value as is, DBNull included, with no
                ' conversion.
                Return Me(Me.tableM_NkyShoyoShikyu.JimushoIDColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 事務所ID
        ''' </summary>
        Public Property JimushoID() As String
            Get
                ' The key column getters have no try block, so an InvalidCastException from the
                ' conversion reaches the caller unchanged, unlike the non-key getters below.
                Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.JimushoIDColumn.ColumnName))
            End Get

            Set(ByVal value As String)
                ' Changing a key column on a row already in the table re-checks the unique key and
                ' throws on a duplicate.
                Me(Me.tableM_NkyShoyoShikyu.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

#End Region

#Region " NaibuID メンバー"

        '''<summary>
        ''' null 許容チェックなしの NaibuID
        ''' </summary>
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.NaibuIDColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 内部ID
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                ' Integer key read through NullReplace.NInt; the column rejects DBNull, so a row
                ' in the table always holds a stored value here.
                Return NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyu.NaibuIDColumn.ColumnName))
            End Get

            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyu.NaibuIDColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 項目区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 項目区分
        ''' </summary>
        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KoumokuKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 項目区分
        ''' </summary>
        Public Property KoumokuKbn() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.KoumokuKbnColumn.ColumnName))
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 項目ID メンバー"

        '''<summary>
        ''' null 許容チェックなしの 項目ID
        ''' </summary>
        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KoumokuIDColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 項目ID
        ''' </summary>
        Public Property KoumokuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyu.KoumokuIDColumn.ColumnName))
            End Get

            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 開始年月日 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 開始年月日
        ''' </summary>
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.StartYmdColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 開始年月日
        ''' </summary>
        Public Property StartYmd() As String
            Get
                ' StartYmd is the fifth key column and is kept as a string, so Find matches it by
                ' string comparison rather than as a date.
                Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.StartYmdColumn.ColumnName))
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.StartYmdColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 終了年月日 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 終了年月日
        ''' </summary>
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 終了年月日
        ''' </summary>
        Public Property EndYmd() As String
            Get
                ' From EndYmd onward, each typed getter converts an InvalidCastException into a
                ' StrongTypingException that keeps the original as inner exception; other
                ' exception types pass through.
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName))
                Catch e As InvalidCastException
                    ' The message says the value cannot be read because it is DBNull; call
                    ' IsEndYmdNull first to avoid the exception.
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 項目名称 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 項目名称
        ''' </summary>
        Public Property NKoumokuName() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 項目名称
        ''' </summary>
        Public Property KoumokuName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 項目使用フラグ メンバー"

        '''<summary>
        ''' null 許容チェックなしの 項目使用フラグ
        ''' </summary>
        Public Property NKoumokuUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 項目使用フラグ
        ''' </summary>
        Public Property KoumokuUseFlg() As Boolean
            Get
                Try
                    ' Boolean read through NullReplace.NBool, inside the same InvalidCastException
                    ' wrapper as the other non-key getters.
                    Return NullReplace.NBool(Me(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 項目属性CD メンバー"

        '''<summary>
        ''' null 許容チェックなしの 項目属性CD
        ''' </summary>
        Public Property NKoumokuZokuseiCode() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 項目属性CD
        ''' </summary>
        Public Property KoumokuZokuseiCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 課限区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 課限区分
        ''' </summary>
        Public Property NKagenKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 課限区分
        ''' </summary>
        Public Property KagenKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 課税区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 課税区分
        ''' </summary>
        Public Property NKazeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 課税区分
        ''' </summary>
        Public Property KazeiKbn() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 賃金集計区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 賃金集計区分
        ''' </summary>
        Public Property NChinginShukeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 賃金集計区分
        ''' </summary>
        Public Property ChinginShukeiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 報酬集計区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 報酬集計区分
        ''' </summary>
        Public Property NHoushuShukeiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 報酬集計区分
        ''' </summary>
        Public Property HoushuShukeiKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " タイトル印字区分 メンバー"

        '''<summary>
        ''' null 許容チェックなしの タイトル印字区分
        ''' </summary>
        Public Property NTitlePrintKbn() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' タイトル印字区分
        ''' </summary>
        Public Property TitlePrintKbn() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 計算式使用フラグ メンバー"

        '''<summary>
        ''' null 許容チェックなしの 計算式使用フラグ
        ''' </summary>
        Public Property NKeisanShikiUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 計算式使用フラグ
        ''' </summary>
        Public Property KeisanShikiUseFlg() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 計算テーブル使用フラグ メンバー"

        '''<summary>
        ''' null 許容チェックなしの 計算テーブル使用フラグ
        ''' </summary>
        Public Property NKeisanTableUseFlg() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 計算テーブル使用フラグ
        ''' </summary>
        Public Property KeisanTableUseFlg() As Boolean
            Get
                Try
                    Return NullReplace.NBool(Me(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 計算処理順 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 計算処理順
        ''' </summary>
        Public Property NKeisanLevel() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 計算処理順
        ''' </summary>
        Public Property KeisanLevel() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 支給額端数処理 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 支給額端数処理
        ''' </summary>
        Public Property NShikyuHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 支給額端数処理
        ''' </summary>
        Public Property ShikyuHasuShori() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 表示順序 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 表示順序
        ''' </summary>
        Public Property NHyojiJunjo() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 表示順序
        ''' </summary>
        Public Property HyojiJunjo() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 行バージョン メンバー"

        '''<summary>
        ''' null 許容チェックなしの 行バージョン
        ''' </summary>
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 行バージョン
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                ' Unlike the string, integer and Boolean getters, this one casts directly and uses
                ' no NullReplace helper.
                Try
                    ' CType of DBNull to Byte() raises InvalidCastException, so a DBNull row
                    ' version always ends in StrongTypingException; check IsRowVersionNull first.
                    Return CType(Me(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get

            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 最終更新ユーザーID メンバー"

        '''<summary>
        ''' null 許容チェックなしの 最終更新ユーザーID
        ''' </summary>
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 最終更新ユーザーID
        ''' </summary>
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try

            End Get

            Set(ByVal value As String)
                Me(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 最終更新日時 メンバー"

        '''<summary>
        ''' null 許容チェックなしの 最終更新日時
        ''' </summary>
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName)
            End Get

            Set(ByVal value As Object)
                Me(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        '''<summary>
        ''' 最終更新日時
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' CDate on DBNull raises InvalidCastException, so a DBNull timestamp surfaces
                    ' as StrongTypingException; check IsLastUpdateTimeNull first.
                    Return CDate(Me(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try

            End Get

            Set(ByVal value As Date)
                Me(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property
#End Region

#Region " 終了年月日 DBNULL チェックメソッド、設定メソッド "

        ''' <summary>
        ''' Checks the stored value directly, so it works even where the typed getter would throw.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            ' Convert.DBNull is DBNull.Value. These setters exist only for the non-key columns,
            ' because the key columns reject DBNull.
            Me(Me.tableM_NkyShoyoShikyu.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 項目名称 DBNULL チェックメソッド、設定メソッド "

        Public Function IsKoumokuNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName)
        End Function

        Public Sub SetKoumokuNameNull()
            Me(Me.tableM_NkyShoyoShikyu.KoumokuNameColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 項目使用フラグ DBNULL チェックメソッド、設定メソッド "

        Public Function IsKoumokuUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKoumokuUseFlgNull()
            Me(Me.tableM_NkyShoyoShikyu.KoumokuUseFlgColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 項目属性CD DBNULL チェックメソッド、設定メソッド "

        Public Function IsKoumokuZokuseiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName)
        End Function

        Public Sub SetKoumokuZokuseiCodeNull()
            Me(Me.tableM_NkyShoyoShikyu.KoumokuZokuseiCodeColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 課限区分 DBNULL チェックメソッド、設定メソッド "

        Public Function IsKagenKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName)
        End Function

        Public Sub SetKagenKbnNull()
            Me(Me.tableM_NkyShoyoShikyu.KagenKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 賃金集計区分 DBNULL チェックメソッド、設定メソッド "

        Public Function IsChinginShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetChinginShukeiKbnNull()
            Me(Me.tableM_NkyShoyoShikyu.ChinginShukeiKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 報酬集計区分 DBNULL チェックメソッド、設定メソッド "

        Public Function IsHoushuShukeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName)
        End Function

        Public Sub SetHoushuShukeiKbnNull()
            Me(Me.tableM_NkyShoyoShikyu.HoushuShukeiKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " タイトル印字区分 DBNULL チェックメソッド、設定メソッド "

        Public Function IsTitlePrintKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName)
        End Function

        Public Sub SetTitlePrintKbnNull()
            Me(Me.tableM_NkyShoyoShikyu.TitlePrintKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 計算式使用フラグ DBNULL チェックメソッド、設定メソッド "

        Public Function IsKeisanShikiUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanShikiUseFlgNull()
            Me(Me.tableM_NkyShoyoShikyu.KeisanShikiUseFlgColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 計算テーブル使用フラグ DBNULL チェックメソッド、設定メソッド "

        Public Function IsKeisanTableUseFlgNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName)
        End Function

        Public Sub SetKeisanTableUseFlgNull()
            Me(Me.tableM_NkyShoyoShikyu.KeisanTableUseFlgColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 計算処理順 DBNULL チェックメソッド、設定メソッド "

        Public Function IsKeisanLevelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName)
        End Function

        Public Sub SetKeisanLevelNull()
            Me(Me.tableM_NkyShoyoShikyu.KeisanLevelColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 支給額端数処理 DBNULL チェックメソッド、設定メソッド "

        Public Function IsShikyuHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetShikyuHasuShoriNull()
            Me(Me.tableM_NkyShoyoShikyu.ShikyuHasuShoriColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 表示順序 DBNULL チェックメソッド、設定メソッド "

        Public Function IsHyojiJunjoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName)
        End Function

        Public Sub SetHyojiJunjoNull()
            Me(Me.tableM_NkyShoyoShikyu.HyojiJunjoColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 行バージョン DBNULL チェックメソッド、設定メソッド "

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShoyoShikyu.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 最終更新ユーザーID DBNULL チェックメソッド、設定メソッド "

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShoyoShikyu.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 最終更新日時 DBNULL チェックメソッド、設定メソッド "

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShoyoShikyu.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

#Region " 課税区分 DBNULL チェックメソッド、設定メソッド "

        Public Function IsKazeiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName)
        End Function

        Public Sub SetKazeiKbnNull()
            Me(Me.tableM_NkyShoyoShikyu.KazeiKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

    End Class
#End Region

#Region " データテーブル行変更通知クラス定義 "

    '''<summary>
    ''' 行変更イベントパラメータークラス
    ''' </summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyShoyoShikyuRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Both fields are set once in the constructor and exposed read-only, so handlers cannot
        ''' swap the row or the action.
        ''' </summary>
        Private eventRow As M_NkyShoyoShikyuRow
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Built by the table's On* overrides from the base event's row, cast to the typed row, and
        ''' its DataRowAction, for example Add when the row was added through Rows.Add.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyShoyoShikyuRow, ByVal action As DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShoyoShikyuRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
#End Region

End Class

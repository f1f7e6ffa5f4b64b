' Defines a typed ADO.NET DataSet with one table, M_NkyKyuyoGensenTokurei3, whose rows are keyed
' by JimushoID, GyoID and StartYmd. Each row also holds an end value, three decimal amounts, a
' byte-array RowVersion and a last-update user and time. The outer DataSet builds that table in
' one of three ways: through InitClass, from a serialized schema, or from read XML. It caches the
' table in a field, and InitVars must rebind that field whenever the Tables collection is rebuilt,
' cloned or shrinks. The nested table class caches its columns the same way, creates typed rows
' through NewRowFromBuilder, and re-raises base row events as typed events carrying the typed row.
' The row class pairs each column with an Object property that exposes DBNull and a typed property
' that converts the value, and adds IsNull/SetNull helpers for the nullable columns.
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema
Imports Jalnorex.Ixvorio.Framework.Library
<Serializable(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.ToolboxItem(True)> _
Public Class NkyKyuyoGensenTokurei3Data : Inherits DataSet

#Region " TypedDataSetId定数 "
    ' TypedDataSetId定数
    Public Const TypeDataSetId As String = "NkyKyuyoGensenTokurei3Data"
#End Region

#Region " コンストラクタ "
    ' コンストラクタ
    Public Sub New()
        MyBase.New()
        ' DataSet 初期化
        InitClass()
        ' クラス定義変更時のイベントハンドラー定義
        AddHandler Me.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler Me.Relations.CollectionChanged, AddressOf Me.SchemaChanged
    End Sub
#End Region

#Region " シリアライズ用コンストラクタ "
    ' シリアライズ用コンストラクタ
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' XSD 読み込み
        Dim schema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If Not schema Is Nothing Then
            ' A scratch DataSet parses the schema so that a typed
            ' M_NkyKyuyoGensenTokurei3DataTable can take the place of its plain table before any
            ' data is loaded.
            Dim ds As DataSet = New DataSet
            ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(schema)))
            If Not ds.Tables("M_NkyKyuyoGensenTokurei3") Is Nothing Then
                ' The typed copy-constructor copies only table-level settings, not columns; the
                ' columns arrive later through Merge.
                Me.Tables.Add(New M_NkyKyuyoGensenTokurei3DataTable(ds.Tables("M_NkyKyuyoGensenTokurei3")))
            End If
            ' DataSet-level settings come from the parsed schema, so this instance matches what
            ' was serialized, including whether constraints are enforced.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets Merge add columns that the scratch table has and the
            ' typed table lacks. For example, if the schema lists the ten columns of InitClass,
            ' all ten are added to the still column-less typed table here.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' InitVars must follow Merge, because only now do the table and its columns exist to
            ' be cached; until then the cached fields are Nothing.
            InitVars()
        Else
            ' DataSet 初期化
            InitClass()
        End If
        ' シリアライズ 読み込み
        Me.GetSerializationData(info, context)
        ' クラス定義変更時のイベントハンドラー定義
        AddHandler Me.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler Me.Relations.CollectionChanged, AddressOf Me.SchemaChanged
    End Sub
#End Region

#Region " テーブルクラスの取得 "
    ' テーブルクラスの取得
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKyuyoGensenTokurei3() As M_NkyKyuyoGensenTokurei3DataTable
        Get
            ' Returns the cached field, which is Nothing when the table was removed or was absent
            ' from the read schema or XML.
            Return Me.tableM_NkyKyuyoGensenTokurei3
        End Get
    End Property
#End Region

#Region " データセット複製 "
    ' データセット複製
    Public Overrides Function Clone() As DataSet
        ' InitVars rebinds the cached table field to the table now in the copy's Tables
        ' collection, so the typed property refers to the copy's own table.
        Dim cln As NkyKyuyoGensenTokurei3Data = CType(MyBase.Clone, NkyKyuyoGensenTokurei3Data)
        cln.InitVars()
        Return cln
    End Function
#End Region

#Region " Shouldシリアライズ "
    ' テーブルスキーマを含めるべきか?
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False tells component serialization not to persist the Tables collection; the
        ' typed table is recreated by the constructors.
        Return False
    End Function
    ' リレーションシップスキーマを含めるべきか?
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' Same for Relations; InitClass defines no relations.
        Return False
    End Function
#End Region

#Region " ReadXmlSerializable "
    ' ReadXmlSerializable
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset clears whatever tables the instance holds, so the table read below does not clash
        ' with the one InitClass added.
        Me.Reset()
        Dim ds As New DataSet
        ' ReadXml reads any inline schema, or infers one, together with the data; the steps below
        ' then repeat the schema path of the serialization constructor.
        ds.ReadXml(reader)
        ' If the XML carries no table of this name, no typed table is added and InitVars leaves
        ' the cached field Nothing.
        If Not ds.Tables("M_NkyKyuyoGensenTokurei3") Is Nothing Then
            Me.Tables.Add(New M_NkyKyuyoGensenTokurei3DataTable(ds.Tables("M_NkyKyuyoGensenTokurei3")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Merge copies the rows into the typed table and adds the columns it still lacks, which
        ' InitVars then binds.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub
#End Region

#Region " GetSchemaSerializable "
    ' GetSchemaSerializable
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        ' The schema is written to memory and parsed back, because WriteXmlSchema writes to a
        ' writer while XmlSchema.Read needs a reader.
        Dim stream As New IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinding is required; after writing, the stream sits at its end and the reader would
        ' find no content.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function
#End Region

#Region " InitVars "
    ' InitVars for use by constructors and schema initialization
    Friend Overloads Sub InitVars()
        ' CType throws InvalidCastException if a table of this name exists but is a plain
        ' DataTable. If no such table exists, the field becomes Nothing and the column rebind is
        ' skipped.
        Me.tableM_NkyKyuyoGensenTokurei3 = CType(Me.Tables("M_NkyKyuyoGensenTokurei3"), M_NkyKyuyoGensenTokurei3DataTable)
        If Not Me.tableM_NkyKyuyoGensenTokurei3 Is Nothing Then Me.tableM_NkyKyuyoGensenTokurei3.InitVars()
    End Sub
#End Region

#Region " InitClass "
    ' InitClass
    Private Sub InitClass()
        ' Defaults used when no serialized schema exists: a fixed en-US locale regardless of the
        ' machine culture, case-insensitive string comparison, and enforced constraints, so the
        ' key is checked on every add.
        Me.DataSetName = TypeDataSetId    ' DataSet名
        Me.Prefix = ""                    ' プレフィックス
        Me.Locale = CType(New System.Globalization.CultureInfo("en-US"), System.Globalization.CultureInfo)
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        ' The table's own constructor creates its ten columns and key, so the field is usable as
        ' soon as the table is added.
        Me.tableM_NkyKyuyoGensenTokurei3 = New M_NkyKyuyoGensenTokurei3DataTable()
        Me.Tables.Add(Me.tableM_NkyKyuyoGensenTokurei3)
    End Sub
#End Region

#Region " ShouldSerializeM_NkyKyuyoGensenTokurei3 "
    ' ShouldSerializeM_NkyKyuyoGensenTokurei3
    Private Function ShouldSerializeM_NkyKyuyoGensenTokurei3() As Boolean
        ' Returning False keeps the M_NkyKyuyoGensenTokurei3 property out of designer
        ' serialization; the ShouldSerialize prefix ties this method to that property by name.
        Return False
    End Function
#End Region

#Region " SchemaChanged "
    ' SchemaChanged
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind: after a removal, InitVars sets the cached field to
        ' Nothing, or to a same-named table still present. Added tables are not picked up, so code
        ' that adds the table itself must call InitVars.
        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then InitVars()
    End Sub
#End Region

#Region " M_NkyKyuyoGensenTokurei3DataTable "
    ' M_NkyKyuyoGensenTokurei3DataTable
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenTokurei3DataTable : Inherits DataTable : Implements System.Collections.IEnumerable

#Region " PrivateMember "
        ''' <summary>
        ''' Cached column references, filled by InitClass for a new table or by InitVars for a table
        ''' built from existing columns. The column properties and the row class read through them,
        ''' so they must be bound before rows are used.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnGyoID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnKazeiKyuyoShotoku As DataColumn
        Private columnRitsu As DataColumn
        Private columnKojo As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn
#End Region

#Region " コンストラクタ "
        ' コンストラクタ
        Friend Sub New()
            ' The fixed name must match the string the DataSet uses in InitVars and in its
            ' schema-reading paths, or the table is not found there.
            MyBase.New("M_NkyKyuyoGensenTokurei3")
            Me.InitClass()    ' InitClass
        End Sub
        ' コンストラクタ
        Friend Sub New(ByVal table As DataTable)
            ' Copies only table-level settings from a table parsed from a schema or XML. No
            ' columns are created, so the caller must Merge the data in and then call InitVars.
            MyBase.New(table.TableName)
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the source
            ' DataSet's, so otherwise the table keeps following its own DataSet's values. The
            ' source table must belong to a DataSet, since table.DataSet is read without a null
            ' check.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then Me.CaseSensitive = table.CaseSensitive
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then Me.Locale = table.Locale
            If table.Namespace <> table.DataSet.Namespace Then Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
#End Region

#Region " Count "
        ' Count
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
#End Region

#Region " カラム取得 "
        ' 事務所IDの取得
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                ' Friend accessors the row class uses to find column names; they return Nothing
                ' until InitClass or InitVars has bound the fields.
                Return Me.columnJimushoID
            End Get
        End Property
        ' 行IDの取得
        Friend ReadOnly Property GyoIDColumn() As DataColumn
            Get
                Return Me.columnGyoID
            End Get
        End Property
        ' 開始年月日の取得
        Friend ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property
        ' 終了年月日の取得
        Friend ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property
        ' 課税給与所得の取得
        Friend ReadOnly Property KazeiKyuyoShotokuColumn() As DataColumn
            Get
                Return Me.columnKazeiKyuyoShotoku
            End Get
        End Property
        ' 率の取得
        Friend ReadOnly Property RitsuColumn() As DataColumn
            Get
                Return Me.columnRitsu
            End Get
        End Property
        ' 控除額の取得
        Friend ReadOnly Property KojoColumn() As DataColumn
            Get
                Return Me.columnKojo
            End Get
        End Property
        ' RowVersionの取得
        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        ' 最終更新者IDの取得
        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        ' 最終更新時刻の取得
        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
#End Region

#Region " 行の取得 "
        ' 行の取得
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoGensenTokurei3Row
            Get
                ' Rows(index) throws for an index outside 0 to Count - 1; the cast holds because
                ' the table creates its rows through NewRowFromBuilder.
                Return CType(Me.Rows(index), M_NkyKyuyoGensenTokurei3Row)
            End Get
        End Property
#End Region

#Region " イベントの定義 "
        ' 行変更イベントの定義
        Public Event M_NkyKyuyoGensenTokurei3RowChanged As M_NkyKyuyoGensenTokurei3RowChangeEventHandler
        ' 行変更中イベントの定義
        Public Event M_NkyKyuyoGensenTokurei3RowChanging As M_NkyKyuyoGensenTokurei3RowChangeEventHandler
        ' 行削除イベントの定義
        Public Event M_NkyKyuyoGensenTokurei3RowDeleted As M_NkyKyuyoGensenTokurei3RowChangeEventHandler
        ' 行削除中イベントの定義
        Public Event M_NkyKyuyoGensenTokurei3RowDeleting As M_NkyKyuyoGensenTokurei3RowChangeEventHandler
#End Region

#Region " 行追加 "
        ' 行追加
        Public Overloads Sub AddM_NkyKyuyoGensenTokurei3Row(ByVal row As M_NkyKyuyoGensenTokurei3Row)
            ' Rows.Add raises the changing and changed events and enforces the key. While
            ' constraints are enforced, a duplicate JimushoID, GyoID and StartYmd throws
            ' ConstraintException, and a key column left DBNull throws NoNullAllowedException.
            Me.Rows.Add(row)
        End Sub
        ' 行追加
        Public Overloads Function AddM_NkyKyuyoGensenTokurei3Row( _
            ByVal JimushoID As String, _
            ByVal GyoID As Integer, _
            ByVal StartYmd As String, _
            ByVal EndYmd As String, _
            ByVal KazeiKyuyoShotoku As Decimal, _
            ByVal Ritsu As Decimal, _
            ByVal Kojo As Decimal, _
            ByVal RowVersion() As Byte, _
            ByVal LastUpdateUserID As String, _
            ByVal LastUpdateTime As Date _
            ) As M_NkyKyuyoGensenTokurei3Row

            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row holds here.
            Dim row As M_NkyKyuyoGensenTokurei3Row = CType(Me.NewRow, M_NkyKyuyoGensenTokurei3Row)
            ' ItemArray assigns by position, so this list must follow the column order of
            ' InitClass. For example, ("J1", 3, "S1", ...) puts "J1" in JimushoID, 3 in GyoID and
            ' "S1" in StartYmd. Reordering either the columns or these arguments would store
            ' values in the wrong columns or fail type conversion.
            row.ItemArray = New Object() { _
                JimushoID, _
                GyoID, _
                StartYmd, _
                EndYmd, _
                KazeiKyuyoShotoku, _
                Ritsu, _
                Kojo, _
                RowVersion, _
                LastUpdateUserID, _
                LastUpdateTime _
                }
            ' The row is returned only after Rows.Add succeeds; the same key and DBNull checks as
            ' the overload above apply.
            Me.Rows.Add(row)
            Return row
        End Function
#End Region

#Region " 検索 "
        ' 検索
        Public Function FindByJimushoIDGyoIDStartYmd(ByVal JimushoID As String, ByVal GyoID As Integer, ByVal StartYmd As String) As M_NkyKyuyoGensenTokurei3Row
            ' Rows.Find uses the primary key set by the unique constraint in InitClass, so the
            ' values must come in key order: JimushoID, GyoID, StartYmd. For example, ("J1", 3,
            ' "S1") returns the row holding those three values, or Nothing if none matches.
            Return CType(Me.Rows.Find(New Object() {JimushoID, GyoID, StartYmd}), M_NkyKyuyoGensenTokurei3Row)
        End Function
#End Region

#Region " GetEnumerator "
        ' GetEnumerator
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates the base Rows collection; items come back as Object and can be cast to
            ' M_NkyKyuyoGensenTokurei3Row.
            Return Me.Rows.GetEnumerator
        End Function
#End Region

#Region " データテーブル複製 "
        ' データテーブル複製
        Public Overrides Function Clone() As DataTable
            ' The base clone creates the new table through CreateInstance and copies the column
            ' definitions into it; InitVars then points the cached column fields at the copy's
            ' columns.
            Dim cln As M_NkyKyuyoGensenTokurei3DataTable = CType(MyBase.Clone, M_NkyKyuyoGensenTokurei3DataTable)
            cln.InitVars()
            Return cln
        End Function
#End Region

#Region " テーブルスキーマ作成 "
        ' テーブルスキーマの作成
        Protected Overrides Function CreateInstance() As DataTable
            ' Overriding CreateInstance makes the base class produce this typed table rather than
            ' a plain DataTable, which the cast in Clone depends on.
            Return New M_NkyKyuyoGensenTokurei3DataTable()
        End Function
#End Region

#Region " InitVars "
        ' InitVars
        Friend Sub InitVars()
            ' Columns are looked up by name. A missing name leaves its field Nothing, and the
            ' matching row property then fails with NullReferenceException.
            Me.columnJimushoID = Me.Columns("JimushoID")
            Me.columnGyoID = Me.Columns("GyoID")
            Me.columnStartYmd = Me.Columns("StartYmd")
            Me.columnEndYmd = Me.Columns("EndYmd")
            Me.columnKazeiKyuyoShotoku = Me.Columns("KazeiKyuyoShotoku")
            Me.columnRitsu = Me.Columns("Ritsu")
            Me.columnKojo = Me.Columns("Kojo")
            Me.columnRowVersion = Me.Columns("RowVersion")
            Me.columnLastUpdateUserID = Me.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = Me.Columns("LastUpdateTime")
        End Sub
#End Region

#Region " InitClass "
        ' InitClass
        Private Sub InitClass()
            ' Column order here fixes the positional order used by AddM_NkyKyuyoGensenTokurei3Row;
            ' every column maps to an XML element and has no expression.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnJimushoID)
            Me.columnGyoID = New DataColumn("GyoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGyoID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEndYmd)
            Me.columnKazeiKyuyoShotoku = New DataColumn("KazeiKyuyoShotoku", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKazeiKyuyoShotoku)
            Me.columnRitsu = New DataColumn("Ritsu", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRitsu)
            Me.columnKojo = New DataColumn("Kojo", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKojo)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateTime)
            ' The final True makes this unique constraint the primary key that Find relies on.
            ' With constraints enforced, two rows with equal JimushoID, GyoID and StartYmd cannot
            ' both exist. When the DataSet's CaseSensitive is False, as InitClass sets it, "j1"
            ' and "J1" count as equal.
            Me.Constraints.Add(New UniqueConstraint("NkyKyuyoGensenTokurei3DataKey1", New DataColumn() {Me.columnJimushoID, Me.columnGyoID, Me.columnStartYmd}, True))
            ' The key columns reject DBNull, so all three must be set before a row is added; the
            ' other columns stay nullable and have IsNull/SetNull helpers in the row class.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnGyoID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub
#End Region

#Region " 行作成 "
        ' 行作成
        Public Function NewM_NkyKyuyoGensenTokurei3Row() As M_NkyKyuyoGensenTokurei3Row
            ' The new row is detached; it joins the table only through
            ' AddM_NkyKyuyoGensenTokurei3Row or Rows.Add.
            Return CType(Me.NewRow, M_NkyKyuyoGensenTokurei3Row)
        End Function
#End Region

#Region " ビルダーからの行作成 "
        ' ビルダーからの行作成
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table makes is built here, which is why the casts to
            ' M_NkyKyuyoGensenTokurei3Row elsewhere in the class succeed.
            Return New M_NkyKyuyoGensenTokurei3Row(builder)
        End Function
#End Region

#Region " 型取得 "
        ' 型取得
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base table which row type it creates, so row arrays it allocates, such as
            ' results from Select, use this element type.
            Return GetType(M_NkyKyuyoGensenTokurei3Row)
        End Function
#End Region

#Region " 各種イベントの発生 "
        ' 行変更イベントの発生
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, so ordinary RowChanged subscribers are notified before
            ' the typed event. The hidden event field is tested so that no event args are built
            ' when nobody has subscribed.
            MyBase.OnRowChanged(e)
            If Not Me.M_NkyKyuyoGensenTokurei3RowChangedEvent Is Nothing Then
                RaiseEvent M_NkyKyuyoGensenTokurei3RowChanged(Me, New M_NkyKyuyoGensenTokurei3RowChangeEvent(CType(e.Row, M_NkyKyuyoGensenTokurei3Row), e.Action))
            End If
        End Sub
        ' 行変更中イベントの発生
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Same pattern for the changing notification; an exception thrown by a typed handler
            ' here propagates to the code making the change.
            MyBase.OnRowChanging(e)
            If Not Me.M_NkyKyuyoGensenTokurei3RowChangingEvent Is Nothing Then
                RaiseEvent M_NkyKyuyoGensenTokurei3RowChanging(Me, New M_NkyKyuyoGensenTokurei3RowChangeEvent(CType(e.Row, M_NkyKyuyoGensenTokurei3Row), e.Action))
            End If
        End Sub
        ' 行削除イベントの発生
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not Me.M_NkyKyuyoGensenTokurei3RowDeletedEvent Is Nothing Then
                RaiseEvent M_NkyKyuyoGensenTokurei3RowDeleted(Me, New M_NkyKyuyoGensenTokurei3RowChangeEvent(CType(e.Row, M_NkyKyuyoGensenTokurei3Row), e.Action))
            End If
        End Sub
        ' 行削除中イベントの発生
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Same pattern for deletions; both deletion events pass the base row action through
            ' unchanged in the typed args.
            MyBase.OnRowDeleting(e)
            If Not Me.M_NkyKyuyoGensenTokurei3RowDeletingEvent Is Nothing Then
                RaiseEvent M_NkyKyuyoGensenTokurei3RowDeleting(Me, New M_NkyKyuyoGensenTokurei3RowChangeEvent(CType(e.Row, M_NkyKyuyoGensenTokurei3Row), e.Action))
            End If
        End Sub
#End Region

#Region " 行削除 "
        ' 行削除
        Public Sub RemoveM_NkyKyuyoGensenTokurei3Row(ByVal row As M_NkyKyuyoGensenTokurei3Row)
            ' Rows.Remove takes the row out of the table entirely rather than marking it Deleted,
            ' so no pending deletion remains for a later update.
            Me.Rows.Remove(row)
        End Sub
#End Region
    End Class
#End Region

#Region " M_NkyKyuyoGensenTokurei3Row "
    ' M_NkyKyuyoGensenTokurei3Row
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenTokurei3Row : Inherits DataRow

#Region " PrivateMember "
        ''' <summary>
        ''' Cached typed table, set once from Me.Table when the row is built; every property uses it
        ''' to find its column name.
        ''' </summary>
        Private tableM_NkyKyuyoGensenTokurei3 As M_NkyKyuyoGensenTokurei3DataTable
#End Region

#Region " コンストラクタ "
        ' コンストラクタ
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The cast holds because rows are built only by the typed table's NewRowFromBuilder.
            Me.tableM_NkyKyuyoGensenTokurei3 = CType(Me.Table, M_NkyKyuyoGensenTokurei3DataTable)
        End Sub
#End Region

#Region " JimushoID "
        ' JimushoID
        Public Property NJimushoID() As Object
            Get
                ' The N-prefixed property returns the raw stored value, including DBNull, and its
                ' setter accepts any Object; the typed property below passes the value through the
                ' library helper NullReplace.NStr instead.
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property JimushoID() As String
            Get
                ' Unlike the nullable columns below, there is no Try block here, so any exception
                ' from the conversion reaches the caller unchanged.
                Return CType(NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenTokurei3.JimushoIDColumn.ColumnName)), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " GyoIDの取得と設定 "
        ' GyoIDの取得と設定
        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.GyoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property GyoID() As Integer
            Get
                ' The value is read through NullReplace.NInt; GyoID is a key column, so once the
                ' row is in the table its stored value is not DBNull.
                Return CType(NullReplace.NInt(Me(Me.tableM_NkyKyuyoGensenTokurei3.GyoIDColumn.ColumnName)), Integer)
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.GyoIDColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " StartYmdの取得と設定 "
        ' StartYmdの取得と設定
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.StartYmdColumn.ColumnName) = Value
            End Set
        End Property
        Public Property StartYmd() As String
            Get
                Return CType(NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenTokurei3.StartYmdColumn.ColumnName)), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.StartYmdColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " EndYmd の取得と設定 "
        ' EndYmd の取得と設定
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName) = Value
            End Set
        End Property
        Public Property EndYmd() As String
            Get
                Try
                    ' An InvalidCastException from the conversion is rethrown as
                    ' StrongTypingException, whose message says the value is DBNull; IsEndYmdNull
                    ' checks first without throwing.
                    Return CType(NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName)), String)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " KazeiKyuyoShotoku の取得と設定 "
        ' KazeiKyuyoShotoku の取得と設定
        Public Property NKazeiKyuyoShotoku() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName) = Value
            End Set
        End Property
        Public Property KazeiKyuyoShotoku() As Decimal
            Get
                Try
                    ' The Decimal getters follow the same pattern through NullReplace.NDec. A
                    ' Decimal setter cannot store Nothing, so SetKazeiKyuyoShotokuNull is the way
                    ' to clear this column.
                    Return CType(NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName)), Decimal)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " Ritsu の取得と設定 "
        ' Ritsu の取得と設定
        Public Property NRitsu() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName) = Value
            End Set
        End Property
        Public Property Ritsu() As Decimal
            Get
                Try
                    Return CType(NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName)), Decimal)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " Kojo の取得と設定 "
        ' Kojo の取得と設定
        Public Property NKojo() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName) = Value
            End Set
        End Property
        Public Property Kojo() As Decimal
            Get
                Try
                    Return CType(NullReplace.NDec(Me(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName)), Decimal)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " RowVersionの取得と設定 "
        ' RowVersionの取得と設定
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' There is no NullReplace step here: a stored DBNull cannot be cast to Byte(),
                    ' so reading a null RowVersion throws StrongTypingException. Check
                    ' IsRowVersionNull first.
                    Return CType(Me(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName), Byte())
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " LastUpdateUserID の取得と設定 "
        ' LastUpdateUserID の取得と設定
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return CType(NullReplace.NStr(Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName)), String)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " LastUpdateTime の取得と設定 "
        ' LastUpdateTime の取得と設定
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' The value is likewise cast directly, so a DBNull LastUpdateTime throws
                    ' StrongTypingException; IsLastUpdateTimeNull avoids it.
                    Return CType(Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName), Date)
                Catch ex As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", ex)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
#End Region

#Region " 各項目のIsNull,SetNull "
        ' IsNull,SetNull
        Public Function IsEndYmdNull() As Boolean
            ' IsNull/SetNull pairs exist only for the nullable columns; the three key columns have
            ' none because they reject DBNull.
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName)
        End Function
        Public Sub SetEndYmdNull()
            ' Writing DBNull is the only way to clear columns whose typed setters take value types
            ' such as Decimal or Date.
            Me(Me.tableM_NkyKyuyoGensenTokurei3.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsKazeiKyuyoShotokuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName)
        End Function
        Public Sub SetKazeiKyuyoShotokuNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.KazeiKyuyoShotokuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ' IsNull,SetNull
        Public Function IsRitsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName)
        End Function
        Public Sub SetRitsuNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.RitsuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ' IsNull,SetNull
        Public Function IsKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName)
        End Function
        Public Sub SetKojoNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.KojoColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ' IsNull,SetNull
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName)
        End Function
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub
        ' IsNull,SetNull
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName)
        End Function
        ' IsNull,SetNull
        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub
        ' IsNull,SetNull
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName)
        End Function
        ' IsNull,SetNull
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoGensenTokurei3.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
#End Region

    End Class
#End Region

#Region " M_NkyKyuyoGensenTokurei3RowChangeEvent "
    ' M_NkyKyuyoGensenTokurei3RowChangeEvent
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenTokurei3RowChangeEvent : Inherits EventArgs

        ''' <summary>
        ''' Set once in the constructor and exposed read-only, so handlers see the row and action of
        ''' the change that raised the event.
        ''' </summary>
        Private eventRow As M_NkyKyuyoGensenTokurei3Row
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As M_NkyKyuyoGensenTokurei3Row, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoGensenTokurei3Row
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction passed through from the base event, such as Add, Change or Delete.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
#End Region

#Region " デリゲート定義 "
    ' デリゲート定義
    Public Delegate Sub M_NkyKyuyoGensenTokurei3RowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoGensenTokurei3RowChangeEvent)
#End Region

#Region " メンバー定義 "
    ' メンバー定義
    Private tableM_NkyKyuyoGensenTokurei3 As M_NkyKyuyoGensenTokurei3DataTable
#End Region

End Class

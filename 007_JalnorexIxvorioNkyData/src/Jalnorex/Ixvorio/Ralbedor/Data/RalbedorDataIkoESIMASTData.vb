' Defines a strongly typed DataSet that owns one ESIMASTDataTable, whose rows are ESIMASTRow
' objects exposing every column both as a typed property and as a raw Object property. A new
' instance builds its schema through InitClass. The serialization constructor and
' ReadXmlSerializable instead rebuild the schema from XML, merge the content in, and finish with
' InitVars. The dataset's tableESIMAST field and the table's column fields are caches that only
' InitClass and InitVars set, so any path that replaces, clones or removes tables must end in
' InitVars. Row notifications from the base DataTable are re-raised as typed events that carry an
' ESIMASTRowChangeEvent.
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Namespace Global.Jalnorex.Ixvorio.Ralbedor.Data
'============================================================================
'     全体仮名前管理マスタデータセットクラス（生成日時 : Fri, Nov 16, 2012 at 3:15 PM）
'============================================================================
<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class RalbedorDataIkoESIMASTData
    Inherits DataSet
    ''データセットクラス識別名
    Public Const TypeDataSetId As String = "RalbedorDataIkoESIMASTData"

    ''' <summary>
    ''' Cached reference to the ESIMAST table held in Tables, returned by the ESIMAST property. It
    ''' is Nothing when a deserialized schema had no ESIMAST table, or after that table has been
    ''' removed and SchemaChanged has run InitVars.
    ''' </summary>
    Private tableESIMAST As ESIMASTDataTable

    '---------------------------------------------------------------------------
    '   コンストラクタ
    '---------------------------------------------------------------------------
    Public Sub New()
        MyBase.New()
        'データセットクラス識別のため、データセット名を設定
        InitClass()
        ' One handler watches both the table and relation collections, so any removal from either
        ' one refreshes the cached table reference. Adding a table does not refresh it, because
        ' SchemaChanged reacts only to Remove actions.
        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    '---------------------------------------------------------------------------
    '   コンストラクタ（新）
    '---------------------------------------------------------------------------
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Serialization path: when the stream stored a schema string under the key XmlSchema,
        ' tables are rebuilt from that schema instead of from InitClass, so a schema that lacks
        ' ESIMAST yields a dataset without that table.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If Not (strSchema Is Nothing) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            ' Only ESIMAST is recreated as the typed class. Any other table in the schema reaches
            ' this dataset through the Merge below with MissingSchemaAction.Add, and so stays a
            ' plain DataTable.
            If ds.Tables("ESIMAST") IsNot Nothing Then
                Me.Tables.Add(New ESIMASTDataTable(ds.Tables("ESIMAST")))
            End If

            ' Dataset-level settings are copied from the scratch dataset before Merge, so the
            ' merged schema lands under the same name, namespace, locale and case rules that were
            ' serialized.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The typed ESIMAST table added above has no columns yet; Merge matches it by name and
            ' adds the missing columns and any other tables from the scratch dataset.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' InitVars must come after Merge: only then do the ESIMAST table and its columns exist
            ' in Tables, so the cached fields can point at them instead of staying Nothing.
            Me.InitVars()
        Else
            ' Without a stored schema, the default single-table schema is built exactly as the
            ' public constructor builds it.
            Me.InitClass()
        End If

        ' The data is read only after the schema is in place, so the tables it fills already
        ' exist. The handlers are attached last, so the table additions made above do not reach
        ' SchemaChanged.
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    '---------------------------------------------------------------------------
    '   プロパティ
    '---------------------------------------------------------------------------
    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property ESIMAST() As ESIMASTDataTable
        Get
            ' Returns the cached field rather than looking up Tables each time. It is only as
            ' fresh as the last InitClass or InitVars call and may be Nothing.
            Return Me.tableESIMAST
        End Get
    End Property

    '---------------------------------------------------------------------------
    '   テーブルクローン
    '---------------------------------------------------------------------------
    Public Overrides Function Clone() As DataSet
        ' The cast holds because DataSet.Clone creates an instance of the runtime type. InitVars
        ' then rebinds the clone's cached table and column fields to the objects that the clone
        ' actually holds, so the ESIMAST property and the row accessors work on the copy.
        Dim cln As RalbedorDataIkoESIMASTData = CType(MyBase.Clone(), RalbedorDataIkoESIMASTData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False here and in ShouldSerializeRelations keeps the table and relation
    ''' collections out of design-time code serialization.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' XML path: Reset first empties this dataset, so no earlier table or data survives. The
        ' document is then read into a scratch dataset, and the same rebuild steps as the
        ' serialization constructor follow.
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ' ReadXml on a plain DataSet loads both the schema (read or inferred) and the rows. Unlike
        ' the schema-only constructor path, the Merge below therefore copies rows as well.
        ds.ReadXml(reader)
        If ds.Tables("ESIMAST") IsNot Nothing Then
            Me.Tables.Add(New ESIMASTDataTable(ds.Tables("ESIMAST")))
        End If

        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Because the typed table was added under the same name before merging, rows merged into
        ' ESIMAST are created through NewRowFromBuilder and become ESIMASTRow instances.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        ' Round-trips this dataset's schema through memory: WriteXmlSchema writes it, and
        ' XmlSchema.Read parses it back into an object.
        Dim stream As New System.IO.MemoryStream()
        Me.WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinding is required; without it the reader would start at the end of the stream and
        ' find no schema to read.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    '---------------------------------------------------------------------------
    '   メンバ初期化
    '---------------------------------------------------------------------------
    Friend Sub InitVars()
        ' CType of Nothing yields Nothing, so a missing ESIMAST table leaves the field Nothing
        ' without an error. A plain DataTable stored under that name would instead make the cast
        ' throw InvalidCastException.
        Me.tableESIMAST = CType(Me.Tables("ESIMAST"), ESIMASTDataTable)
        ' The table's own InitVars runs only when the table exists; it rebinds the ten column
        ' fields by name.
        If Not Me.tableESIMAST Is Nothing Then
            Me.tableESIMAST.InitVars()
        End If
    End Sub

    '---------------------------------------------------------------------------
    '   スキーマ初期化
    '---------------------------------------------------------------------------
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' The fixed en-US locale and case-insensitive comparison apply to sorting, filtering and
        ' string matching in the table unless the table overrides them.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True

        ' The field is assigned before Add, so the ESIMAST property is usable at once. The
        ' ESIMASTDataTable constructor has already built all ten columns through its own
        ' InitClass.
        Me.tableESIMAST = New ESIMASTDataTable()
        Me.Tables.Add(Me.tableESIMAST)
    End Sub

    ''' <summary>
    ''' Keeps the ESIMAST property out of designer code serialization, in line with
    ''' ShouldSerializeTables.
    ''' </summary>
    Private Function ShouldSerializeESIMAST() As Boolean
        Return False
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' After a removal, InitVars looks ESIMAST up again: if that table was the one removed,
        ' tableESIMAST becomes Nothing; otherwise the field is simply reconfirmed. Add and Refresh
        ' actions leave the cache alone.
        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    '---------------------------------------------------------------------------
    '   DataTable: [ESIMAST] 定型データテーブルクラス
    '---------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESIMASTDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''フィールド
        Private columnJimushoID As DataColumn
        ''' <summary>
        ''' Cached column objects, set by InitClass for a new table and by InitVars after cloning or
        ''' deserialization. The Friend Column properties below return them, and every ESIMASTRow
        ''' accessor reads its column name through them.
        ''' </summary>
        Private columnNaibuID As DataColumn
        Private columnCODE As DataColumn
        Private columnNAME As DataColumn
        Private columnZANGYOKBN As DataColumn
        Private columnFUSYUROKBN As DataColumn
        Private columnDAMY1 As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        '---------------------------------------------------------------------------
        '   コンストラクタ
        '---------------------------------------------------------------------------
        Friend Sub New()
            ' The name ESIMAST must match the lookups that the dataset makes in InitVars,
            ' ReadXmlSerializable and the serialization constructor.
            MyBase.New("ESIMAST")
            Me.InitClass()
        End Sub
        Friend Sub New(ByVal table As DataTable)
            ' Used while rebuilding from XML. The source table must belong to a DataSet, since its
            ' DataSet is read below. No columns are created here; the Merge that follows in the
            ' dataset supplies them.
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only where the source table
            ' differs from its own dataset. For example, a table with locale ja-JP inside an en-US
            ' dataset keeps ja-JP, while an en-US table leaves the value to follow this table's
            ' owning dataset.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        '---------------------------------------------------------------------------
        '   レコード件数プロパティ
        '---------------------------------------------------------------------------
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Mirrors Rows.Count, so rows marked Deleted but not yet accepted are still
                ' counted.
                Return Me.Rows.Count
            End Get
        End Property

        '---------------------------------------------------------------------------
        '   フィールドプロパティ
        '---------------------------------------------------------------------------
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property
        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property
        Friend ReadOnly Property CODEColumn() As DataColumn
            Get
                Return Me.columnCODE
            End Get
        End Property
        Friend ReadOnly Property NAMEColumn() As DataColumn
            Get
                Return Me.columnNAME
            End Get
        End Property
        Friend ReadOnly Property ZANGYOKBNColumn() As DataColumn
            Get
                Return Me.columnZANGYOKBN
            End Get
        End Property
        Friend ReadOnly Property FUSYUROKBNColumn() As DataColumn
            Get
                Return Me.columnFUSYUROKBN
            End Get
        End Property
        Friend ReadOnly Property DAMY1Column() As DataColumn
            Get
                Return Me.columnDAMY1
            End Get
        End Property
        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property
        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property
        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given index. An index outside 0 to Count minus 1 makes Rows throw
        ''' before the cast runs.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ESIMASTRow
            Get
                Return CType(Me.Rows(index), ESIMASTRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the base row events, raised from the On overrides below after the
        ''' base events have run.
        ''' </summary>
        Public Event ESIMASTRowChanged As ESIMASTRowChangeEventHandler
        Public Event ESIMASTRowChanging As ESIMASTRowChangeEventHandler
        Public Event ESIMASTRowDeleted As ESIMASTRowChangeEventHandler
        Public Event ESIMASTRowDeleting As ESIMASTRowChangeEventHandler

        '---------------------------------------------------------------------------
        '   レコード追加（レコードオブジェクト）
        '---------------------------------------------------------------------------
        Public Overloads Sub AddESIMASTRow(ByVal row As ESIMASTRow)
            ' The row must come from NewESIMASTRow or NewRow on this table and be detached;
            ' Rows.Add rejects a row that belongs to another table or is already added.
            Me.Rows.Add(row)
        End Sub

        '---------------------------------------------------------------------------
        '   レコード追加（フィールド値）
        '---------------------------------------------------------------------------
        Public Overloads Function AddESIMASTRow( _
                              ByVal JimushoID As String _
                            , ByVal NaibuID As Integer _
                            , ByVal CODE As String _
                            , ByVal NAME As String _
                            , ByVal ZANGYOKBN As String _
                            , ByVal FUSYUROKBN As String _
                            , ByVal DAMY1 As String _
                            , ByVal RowVersion() As Byte _
                            , ByVal LastUpdateUserID As String _
                            , ByVal LastUpdateTime As Date _
                            ) As ESIMASTRow
            ' NewRow goes through NewRowFromBuilder, so the cast to ESIMASTRow holds.
            Dim rowESIMASTRow As ESIMASTRow = CType(Me.NewRow, ESIMASTRow)
            ' ItemArray assigns by position in the column order fixed by InitClass, so the
            ' parameter order must stay in step with it: JimushoID goes to column 0 and
            ' LastUpdateTime to column 9.
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, CODE, NAME, ZANGYOKBN, FUSYUROKBN, DAMY1, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowESIMASTRow.ItemArray = columnValuesArray
            ' Rows.Add enforces the non-null rule that InitClass sets on JimushoID and NaibuID.
            ' The row is returned already attached to the table.
            Me.Rows.Add(rowESIMASTRow)
            Return rowESIMASTRow
        End Function

        '-----------------------------------------------------------------------
        '   ArrayList オブジェクトリターン
        '-----------------------------------------------------------------------
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Enumerates Rows directly, so For Each over the table yields ESIMASTRow objects typed
            ' as Object, deleted rows included.
            Return Me.Rows.GetEnumerator
        End Function

        '---------------------------------------------------------------------------
        '   テーブルクローン
        '---------------------------------------------------------------------------
        Public Overrides Function Clone() As DataTable
            ' The clone's columns are new objects, so InitVars looks them up by name; otherwise
            ' the clone's fields would not match its own columns.
            Dim cln As ESIMASTDataTable = CType(MyBase.Clone(), ESIMASTDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' Lets base members such as Clone create an ESIMASTDataTable rather than a plain
            ' DataTable; the parameterless constructor also builds the columns.
            Return New ESIMASTDataTable()
        End Function

        '---------------------------------------------------------------------------
        '   メンバ初期化
        '---------------------------------------------------------------------------
        Friend Sub InitVars()
            ' Each lookup by name returns Nothing when the column is absent. A typed row accessor
            ' whose column field is Nothing then fails when it reads ColumnName.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnCODE = MyBase.Columns("CODE")
            Me.columnNAME = MyBase.Columns("NAME")
            Me.columnZANGYOKBN = MyBase.Columns("ZANGYOKBN")
            Me.columnFUSYUROKBN = MyBase.Columns("FUSYUROKBN")
            Me.columnDAMY1 = MyBase.Columns("DAMY1")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        '---------------------------------------------------------------------------
        '   スキーマ初期化
        '---------------------------------------------------------------------------
        Private Sub InitClass()
            ' The order of the Add calls defines the ItemArray positions that AddESIMASTRow relies
            ' on. Every column maps to an XML element and has no expression.
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnCODE = New DataColumn("CODE", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnCODE)
            Me.columnNAME = New DataColumn("NAME", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnNAME)
            Me.columnZANGYOKBN = New DataColumn("ZANGYOKBN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnZANGYOKBN)
            Me.columnFUSYUROKBN = New DataColumn("FUSYUROKBN", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnFUSYUROKBN)
            Me.columnDAMY1 = New DataColumn("DAMY1", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnDAMY1)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(Date), Nothing, MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)

            ' Only JimushoID and NaibuID reject DBNull. This is why ESIMASTRow offers IsNull and
            ' SetNull methods for the other eight columns only, and why a row added without these
            ' two values fails.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
        End Sub

        '---------------------------------------------------------------------------
        '   DataRow生成
        '---------------------------------------------------------------------------
        Public Function NewESIMASTRow() As ESIMASTRow
            ' NewRow calls NewRowFromBuilder below, so the result is an ESIMASTRow. It stays
            ' detached until passed to AddESIMASTRow.
            Return CType(Me.NewRow, ESIMASTRow)
        End Function

        '---------------------------------------------------------------------------
        '   DataRow生成（型指定）
        '---------------------------------------------------------------------------
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Every row this table creates, including rows made by Merge and ReadXml, goes through
            ' here, which is what makes the casts to ESIMASTRow elsewhere hold.
            Return New ESIMASTRow(builder)
        End Function

        '---------------------------------------------------------------------------
        '   型取得
        '---------------------------------------------------------------------------
        Protected Overrides Function GetRowType() As System.Type
            ' Reports ESIMASTRow to the base DataTable as the class of its rows.
            Return GetType(ESIMASTRow)
        End Function

        '---------------------------------------------------------------------------
        '   各種イベント発行
        '---------------------------------------------------------------------------
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' Base handlers run first, and the typed event fires only when it has subscribers;
            ' ESIMASTRowChangedEvent is the backing delegate that Visual Basic creates for the
            ' event.
            MyBase.OnRowChanged(e)
            If Not Me.ESIMASTRowChangedEvent Is Nothing Then
                RaiseEvent ESIMASTRowChanged(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
            End If
        End Sub
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' Changing fires before the new values are committed, so an exception thrown by a
            ' subscriber here aborts the edit or addition.
            MyBase.OnRowChanging(e)
            If Not Me.ESIMASTRowChangingEvent Is Nothing Then
                RaiseEvent ESIMASTRowChanging(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
            End If
        End Sub
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not Me.ESIMASTRowDeletedEvent Is Nothing Then
                RaiseEvent ESIMASTRowDeleted(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
            End If
        End Sub
        ''' <summary>
        ''' Deleting fires before the row state becomes Deleted, and Deleted fires after it. Both
        ''' pass on the action from the base arguments.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not Me.ESIMASTRowDeletingEvent Is Nothing Then
                RaiseEvent ESIMASTRowDeleting(Me, New ESIMASTRowChangeEvent(CType(e.Row, ESIMASTRow), e.Action))
            End If
        End Sub

        '---------------------------------------------------------------------------
        '   レコード削除
        '---------------------------------------------------------------------------
        Public Sub RemoveESIMASTRow(ByVal row As ESIMASTRow)
            ' Rows.Remove takes the row out of the table at once instead of marking it Deleted, so
            ' the table keeps no deleted row for it; calling Delete on the row would only mark it.
            Me.Rows.Remove(row)
        End Sub

    End Class

    '===========================================================================
    '   DataRow: [ESIMAST] 定型データレコードクラス
    '===========================================================================
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESIMASTRow
        Inherits DataRow

        ''テーブル参照
        Private tableESIMAST As ESIMASTDataTable

        '-----------------------------------------------------------------------
        '	コンストラクタ
        '-----------------------------------------------------------------------
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table as the typed class so every accessor can reach its column
            ' fields. The cast holds because only ESIMASTDataTable.NewRowFromBuilder creates these
            ' rows.
            Me.tableESIMAST = CType(Me.Table, ESIMASTDataTable)
        End Sub

        '-----------------------------------------------------------------------
        '	フィールド操作系メソッド
        '-----------------------------------------------------------------------
        Public Property NJimushoID() As Object      ''事務所ID
            Get
                ' N-prefixed properties read and write the raw Object, DBNull included, while the
                ' matching unprefixed property converts the value. Every accessor addresses its
                ' column by name through the cached column fields.
                Return Me.Item(Me.tableESIMAST.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                ' Because JimushoID disallows DBNull, storing DBNull here throws. Each assignment
                ' through any setter raises the table's Changing and Changed events.
                Me.Item(Me.tableESIMAST.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property JimushoID() As String       ''事務所ID
            Get
                ' JimushoID and NaibuID are not wrapped in Try, unlike the nullable columns, so
                ' any exception from the NullReplace conversion reaches the caller unchanged.
                Return NullReplace.NStr(Me.Item(Me.tableESIMAST.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NNaibuID() As Object      ''内部ID
            Get
                Return Me.Item(Me.tableESIMAST.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NaibuID() As Integer       ''内部ID
            Get
                Return NullReplace.NInt(Me.Item(Me.tableESIMAST.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me.Item(Me.tableESIMAST.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NCODE() As Object      ''仮名分類マスタCODE
            Get
                Return Me.Item(Me.tableESIMAST.CODEColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.CODEColumn.ColumnName) = Value
            End Set
        End Property
        Public Property CODE() As String       ''仮名分類マスタCODE
            Get
                Try
                    ' An InvalidCastException from the conversion is rethrown as
                    ' StrongTypingException with the original exception as its inner exception.
                    ' The getters of all the remaining nullable columns follow this pattern.
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.CODEColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.CODEColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NNAME() As Object      ''名称
            Get
                Return Me.Item(Me.tableESIMAST.NAMEColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.NAMEColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NAME() As String       ''名称
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.NAMEColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.NAMEColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NZANGYOKBN() As Object      ''残業区分0.残業無・1.残業有
            Get
                Return Me.Item(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = Value
            End Set
        End Property
        Public Property ZANGYOKBN() As String       ''残業区分0.残業無・1.残業有
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NFUSYUROKBN() As Object      ''付随ROK区分0.付随ROK無・1.付随ROK有
            Get
                Return Me.Item(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = Value
            End Set
        End Property
        Public Property FUSYUROKBN() As String       ''付随ROK区分0.付随ROK無・1.付随ROK有
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NDAMY1() As Object      ''空白
            Get
                Return Me.Item(Me.tableESIMAST.DAMY1Column.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.DAMY1Column.ColumnName) = Value
            End Set
        End Property
        Public Property DAMY1() As String       ''空白
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.DAMY1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.DAMY1Column.ColumnName) = Value
            End Set
        End Property
        Public Property NRowVersion() As Object      ''行バージョン
            Get
                Return Me.Item(Me.tableESIMAST.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        Public Property RowVersion() As Byte()      ''行バージョン
            Get
                Try
                    ' RowVersion is cast directly with CType rather than through NullReplace, so a
                    ' DBNull value throws InvalidCastException, which the Catch turns into
                    ' StrongTypingException. Check IsRowVersionNull first when the value may be
                    ' missing.
                    Return CType(Me.Item(Me.tableESIMAST.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me.Item(Me.tableESIMAST.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NLastUpdateUserID() As Object      ''LastUpdateユーザーID
            Get
                Return Me.Item(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateUserID() As String       ''LastUpdateユーザーID
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me.Item(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NLastUpdateTime() As Object      ''LastUpdate日時
            Get
                Return Me.Item(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me.Item(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateTime() As Date       ''LastUpdate日時
            Get
                Try
                    ' Same as RowVersion: the direct cast to Date throws on DBNull, so call
                    ' IsLastUpdateTimeNull before reading a row whose time may be unset.
                    Return CType(Me.Item(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me.Item(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property


        '-----------------------------------------------------------------------
        '	セットNULL可否判断メソッド
        '-----------------------------------------------------------------------
        Public Function IsCODENull() As Boolean
            ' The IsNull and SetNull pairs cover only the eight columns that allow DBNull. SetNull
            ' stores System.Convert.DBNull, which the N-prefixed properties then return as is.
            Return Me.IsNull(Me.tableESIMAST.CODEColumn.ColumnName)
        End Function
        Public Sub SetCODENull()
            Me.Item(Me.tableESIMAST.CODEColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.NAMEColumn.ColumnName)
        End Function
        Public Sub SetNAMENull()
            Me.Item(Me.tableESIMAST.NAMEColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsZANGYOKBNNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName)
        End Function
        Public Sub SetZANGYOKBNNull()
            Me.Item(Me.tableESIMAST.ZANGYOKBNColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsFUSYUROKBNNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName)
        End Function
        Public Sub SetFUSYUROKBNNull()
            Me.Item(Me.tableESIMAST.FUSYUROKBNColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsDAMY1Null() As Boolean
            Return Me.IsNull(Me.tableESIMAST.DAMY1Column.ColumnName)
        End Function
        Public Sub SetDAMY1Null()
            Me.Item(Me.tableESIMAST.DAMY1Column.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.RowVersionColumn.ColumnName)
        End Function
        Public Sub SetRowVersionNull()
            Me.Item(Me.tableESIMAST.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName)
        End Function
        Public Sub SetLastUpdateUserIDNull()
            Me.Item(Me.tableESIMAST.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName)
        End Function
        Public Sub SetLastUpdateTimeNull()
            Me.Item(Me.tableESIMAST.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub

    End Class

    '===========================================================================
    '   [ESIMAST] RowChanging イベント引数
    '===========================================================================
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ESIMASTRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' The row and action are captured when the event is raised and exposed read-only
        ''' afterwards.
        ''' </summary>
        Private eventRow As ESIMASTRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As ESIMASTRow, ByVal action As DataRowAction)
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESIMASTRow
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

    ''' <summary>
    ''' Signature shared by all four typed row events of ESIMASTDataTable; sender is the table that
    ''' raised the event.
    ''' </summary>
    Public Delegate Sub ESIMASTRowChangeEventHandler(ByVal sender As Object, ByVal e As ESIMASTRowChangeEvent)

End Class
End Namespace

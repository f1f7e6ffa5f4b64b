''' <summary>
''' Typed ADO.NET DataSet with one table, M_NkyRyoritsu. The table has fourteen columns built in
''' code, and six of them form its key. Callers read and write rows through typed row properties.
''' The outer class keeps a private field pointing at the table of that name currently in Tables.
''' InitVars sets that field, then has the table bind its own column fields, and it must run again
''' after any schema load, clone or table removal. Rows are created as M_NkyRyoritsuRow through
''' NewRowFromBuilder, each row caches its typed table, and typed row-change events are raised after
''' the base DataTable events.
''' </summary>
<System.Serializable(), _
 System.ComponentModel.ToolboxItem(True), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class NkyRyoritsuData
    Inherits DataSet

    '型付データセットID（クラス名）
    Public Const TypeDataSetId As String = "NkyRyoritsuData"

    '=== M_NkyRyoritsuDataTable ===
    Private tableM_NkyRyoritsu As M_NkyRyoritsuDataTable

    ''' <summary>デフォルトコンストラクタ</summary>
    Public Sub New()
        ' InitClass builds the table and its columns first. The schema handler is then attached to
        ' both Tables and Relations, so a later removal from either collection rebinds the typed
        ' fields through SchemaChanged.
        MyBase.New()
        InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler
        schemaChangedHandler = New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>シリアライズ用コンストラクタ</summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()
        ' The schema text stored under XmlSchema decides the path. When it is present, the
        ' structure comes from that schema. Otherwise InitClass builds the default structure.
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(System.String)))
        If Not (strSchema Is Nothing) Then
            Dim ds As DataSet = New DataSet()
            Dim schemaReader As New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema))
            ' With XmlResolver set to Nothing, the reader does not fetch any external resource
            ' that the schema text refers to.
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            If (Not (ds.Tables("M_NkyRyoritsu")) Is Nothing) Then
                ' The filter constructor copies only table-level settings and adds no columns. The
                ' columns and the key arrive through the Merge below.
                Tables.Add(New M_NkyRyoritsuDataTable(ds.Tables("M_NkyRyoritsu")))
            End If
            ' Dataset-wide settings are copied from the parsed schema, so the serialized locale,
            ' case sensitivity and constraint enforcement replace the defaults that InitClass
            ' would set.
            DataSetName = ds.DataSetName
            Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Locale = ds.Locale
            CaseSensitive = ds.CaseSensitive
            EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add brings the columns and
            ' constraints of ds into the typed table added above, which started with none.
            ' InitVars must follow, because the dataset and column fields stay Nothing until it
            ' runs.
            Merge(ds, False, System.Data.MissingSchemaAction.Add)
            InitVars()
        Else
            InitClass()
        End If
        ' Row data is read only after the schema is in place, so the values land in existing
        ' columns. The handlers are attached last, as in the default constructor.
        GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler
        schemaChangedHandler = New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>M_NkyRyoritsu</summary>
    <ComponentModel.DesignerSerializationVisibility(ComponentModel.DesignerSerializationVisibility.Content), _
     ComponentModel.Browsable(False)> _
    Public ReadOnly Property M_NkyRyoritsu() As M_NkyRyoritsuDataTable
        Get
            ' Returns the field set by InitClass or InitVars. It is Nothing after the table has
            ' been removed, or when a loaded schema had no table named M_NkyRyoritsu.
            Return Me.tableM_NkyRyoritsu
        End Get
    End Property

    ''' <summary>データベース構造をコピーする</summary>
    Public Overrides Function Clone() As System.Data.DataSet
        ' Base Clone copies the structure but not the rows, and yields this typed class. InitVars
        ' then points the clone's table field, and that table's column fields, at the clone's own
        ' objects.
        Dim cln As NkyRyoritsuData = CType(MyBase.Clone(), NkyRyoritsuData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>データベース構造を持つかのチェック</summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        ' Returning False tells the designer not to persist the Tables collection, because the
        ' constructors rebuild the tables themselves.
        Return False
    End Function

    ''' <summary>データベース構造を持つかのチェック</summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        ' The same applies to Relations. InitClass defines no relations for this dataset.
        Return False
    End Function

    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        ' Reset removes every table and relation. This raises CollectionChanged with Remove, which
        ' runs SchemaChanged and clears the table field before the new content is loaded.
        Reset()
        Dim ds As DataSet = New DataSet()
        ' ReadXml first loads both schema and rows into a plain DataSet. The typed table is then
        ' rebuilt from it by the same steps as in the deserialization constructor.
        ds.ReadXml(reader)
        If (Not (ds.Tables("M_NkyRyoritsu")) Is Nothing) Then
            Tables.Add(New M_NkyRyoritsuDataTable(ds.Tables("M_NkyRyoritsu")))
        End If
        DataSetName = ds.DataSetName
        Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Locale = ds.Locale
        CaseSensitive = ds.CaseSensitive
        EnforceConstraints = ds.EnforceConstraints
        ' Merge fills the empty typed table with the columns, constraints and rows read above.
        ' InitVars then binds the fields to the result.
        Merge(ds, False, System.Data.MissingSchemaAction.Add)
        InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        ' Passing Nothing as the encoding makes XmlTextWriter write UTF-8.
        WriteXmlSchema(New System.Xml.XmlTextWriter(stream, Nothing))
        ' After writing, the stream sits at its end. Resetting Position to 0 is required, or
        ' XmlSchema.Read would find no content to parse.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New System.Xml.XmlTextReader(stream), Nothing)
    End Function

    Friend Sub InitVars()
        ' The lookup by name gives Nothing when the table is absent. The CType cast requires any
        ' table found under that name to be an M_NkyRyoritsuDataTable.
        Me.tableM_NkyRyoritsu = CType(Tables("M_NkyRyoritsu"), M_NkyRyoritsuDataTable)

        ' M_NkyRyoritsu
        If Not (Me.tableM_NkyRyoritsu Is Nothing) Then
            ' Column fields are rebound only when the table exists. Calling InitVars on a dataset
            ' without the table therefore leaves the field Nothing without failing.
            tableM_NkyRyoritsu.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        ' データセット属性
        DataSetName = TypeDataSetId
        Prefix = ""
        ' A fixed en-US culture is used whenever no serialized schema supplies a locale.
        Locale = New System.Globalization.CultureInfo("en-US")
        ' Because comparisons ignore case, the string key values "ab" and "AB" count as equal. Two
        ' rows that differ only by case in JimushoID or StartYmd therefore break the unique key.
        CaseSensitive = False
        EnforceConstraints = True

        ' M_NkyRyoritsu
        Me.tableM_NkyRyoritsu = New M_NkyRyoritsuDataTable()
        ' Adding to Tables raises CollectionChanged with Add, which SchemaChanged ignores. The
        ' field set on the line above is what binds the table here.
        Tables.Add(Me.tableM_NkyRyoritsu)
    End Sub

    Private Function ShouldSerializeM_NkyRyoritsu() As Boolean
        ' By the ShouldSerialize naming convention, returning False keeps the designer from
        ' persisting the M_NkyRyoritsu property.
        Return False
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals trigger a rebind. After a table or relation is removed, InitVars looks the
        ' table up again, so the field turns Nothing if M_NkyRyoritsu itself was removed.
        ' Additions are ignored because each adding path in this class sets the fields itself.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            InitVars()
        End If
    End Sub

    '=== DataTable ===
    '＊＊＊ M_NkyRyoritsuDataTable ＊＊＊
    ''' <summary>「M_NkyRyoritsu」テーブル</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyRyoritsuDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached references to the fourteen columns. InitClass fills them for a new table, and
        ''' InitVars fills them after a schema load or clone. Every row property reaches its column
        ''' through these fields.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnHokenShubetsu As DataColumn
        Private columnJigyoshoID As DataColumn
        Private columnShahoToukyu As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnZentaiRyoritsu As DataColumn
        Private columnRyoritsu As DataColumn
        Private columnShoyoJyogen As DataColumn
        Private columnComment As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>デフォルトコンストラクタ</summary>
        Friend Sub New()
            ' The fixed name M_NkyRyoritsu is the name that the dataset's InitVars and the
            ' schema-loading paths look up.
            MyBase.New("M_NkyRyoritsu")
            InitClass()
        End Sub

        ''' <summary>フィルタ用コンストラクタ</summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' The source table's DataSet is read here, so the source must belong to a DataSet.
            ' Case sensitivity, locale and namespace are copied only when the source overrides its
            ' dataset's value, so an inherited value stays inherited once this table joins the new
            ' dataset.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so two CultureInfo objects for the same
            ' culture count as the same value.
            If (table.Locale.ToString() <> table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>行数</summary>
        <ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every entry in Rows, including rows marked Deleted whose deletion has not
                ' yet been accepted.
                Return Rows.Count
            End Get
        End Property

        ''' <summary>JimushoIDのDataColumn。</summary>
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                ' These column accessors return the cached fields. They are Nothing until
                ' InitClass or InitVars has run, and until then every row property that uses them
                ' fails.
                Return Me.columnJimushoID
            End Get
        End Property

        ''' <summary>NaibuIDのDataColumn。</summary>
        Friend ReadOnly Property NaibuIDColumn() As DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        ''' <summary>HokenShubetsuのDataColumn。</summary>
        Friend ReadOnly Property HokenShubetsuColumn() As DataColumn
            Get
                Return Me.columnHokenShubetsu
            End Get
        End Property

        ''' <summary>JigyoshoIDのDataColumn。</summary>
        Friend ReadOnly Property JigyoshoIDColumn() As DataColumn
            Get
                Return Me.columnJigyoshoID
            End Get
        End Property

        ''' <summary>ShahoToukyuのDataColumn。</summary>
        Friend ReadOnly Property ShahoToukyuColumn() As DataColumn
            Get
                Return Me.columnShahoToukyu
            End Get
        End Property

        ''' <summary>StartYmdのDataColumn。</summary>
        Friend ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        ''' <summary>EndYmdのDataColumn。</summary>
        Friend ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        ''' <summary>ZentaiRyoritsuのDataColumn。</summary>
        Friend ReadOnly Property ZentaiRyoritsuColumn() As DataColumn
            Get
                Return Me.columnZentaiRyoritsu
            End Get
        End Property

        ''' <summary>RyoritsuのDataColumn。</summary>
        Friend ReadOnly Property RyoritsuColumn() As DataColumn
            Get
                Return Me.columnRyoritsu
            End Get
        End Property

        ''' <summary>ShoyoJyogenのDataColumn。</summary>
        Friend ReadOnly Property ShoyoJyogenColumn() As DataColumn
            Get
                Return Me.columnShoyoJyogen
            End Get
        End Property

        ''' <summary>CommentのDataColumn。</summary>
        Friend ReadOnly Property CommentColumn() As DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property

        ''' <summary>RowVersionのDataColumn。</summary>
        Friend ReadOnly Property RowVersionColumn() As DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        ''' <summary>LastUpdateUserIDのDataColumn。</summary>
        Friend ReadOnly Property LastUpdateUserIDColumn() As DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        ''' <summary>LastUpdateTimeのDataColumn。</summary>
        Friend ReadOnly Property LastUpdateTimeColumn() As DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyRyoritsuRow
            Get
                ' The cast to the typed row always holds, because NewRowFromBuilder makes every
                ' row of this table an M_NkyRyoritsuRow.
                Return CType(Rows(index), M_NkyRyoritsuRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed forms of the four DataTable row events. The On overrides below raise them after
        ''' the base events.
        ''' </summary>
        Public Event M_NkyRyoritsuRowChanged As M_NkyRyoritsuRowChangeEventHandler
        Public Event M_NkyRyoritsuRowChanging As M_NkyRyoritsuRowChangeEventHandler
        Public Event M_NkyRyoritsuRowDeleted As M_NkyRyoritsuRowChangeEventHandler
        Public Event M_NkyRyoritsuRowDeleting As M_NkyRyoritsuRowChangeEventHandler

        Public Overloads Sub AddM_NkyRyoritsuRow( _
                ByVal row As M_NkyRyoritsuRow)
            ' The row should come from NewM_NkyRyoritsuRow of this table. The key and not-null
            ' checks run when it is added here.
            Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyRyoritsuRow( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                ByVal HokenShubetsu As Integer, _
                ByVal JigyoshoID As Integer, _
                ByVal ShahoToukyu As Integer, _
                ByVal StartYmd As String, _
                ByVal EndYmd As String, _
                ByVal ZentaiRyoritsu As Decimal, _
                ByVal Ryoritsu As Decimal, _
                ByVal ShoyoJyogen As Decimal, _
                ByVal Comment As String, _
                ByVal RowVersion As Byte(), _
                ByVal LastUpdateUserID As String, _
                ByVal LastUpdateTime As Date) _
                As M_NkyRyoritsuRow
            ' Values are assigned by position, so their order must match the column order in
            ' InitClass. The value-typed parameters cannot carry DBNull. A row that needs a null
            ' in a numeric or date column must be built with NewM_NkyRyoritsuRow and the
            ' Set...Null methods instead.
            Dim rowM_NkyRyoritsuRow As M_NkyRyoritsuRow = CType(NewRow(), M_NkyRyoritsuRow)
            rowM_NkyRyoritsuRow.ItemArray = New Object() { _
                    JimushoID, _
                    NaibuID, _
                    HokenShubetsu, _
                    JigyoshoID, _
                    ShahoToukyu, _
                    StartYmd, _
                    EndYmd, _
                    ZentaiRyoritsu, _
                    Ryoritsu, _
                    ShoyoJyogen, _
                    Comment, _
                    RowVersion, _
                    LastUpdateUserID, _
                    LastUpdateTime}
            ' Adding enforces the unique key. While constraints are enforced, a second row whose
            ' six key values match an existing row raises a ConstraintException, and that row is
            ' not added.
            Rows.Add(rowM_NkyRyoritsuRow)
            Return rowM_NkyRyoritsuRow
        End Function

        Public Function FindByJimushoIDNaibuIDHokenShubetsuJigyoshoIDShahoToukyuStartYmd( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                ByVal HokenShubetsu As Integer, _
                ByVal JigyoshoID As Integer, _
                ByVal ShahoToukyu As Integer, _
                ByVal StartYmd As String) _
                As M_NkyRyoritsuRow
            ' Rows.Find works because the unique constraint was created as the primary key. The
            ' six values must be given in key order, and Nothing is returned when no row matches.
            ' For example, ("A", 1, 2, 3, 4, "S") matches only a row holding those six key values,
            ' with the two string parts compared without regard to case.
            Return CType(Rows.Find(New Object() { _
                        JimushoID, _
                        NaibuID, _
                        HokenShubetsu, _
                        JigyoshoID, _
                        ShahoToukyu, _
                        StartYmd}), M_NkyRyoritsuRow)
        End Function

        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            ' Lets For Each walk the table directly. Items come out typed as Object, and each is
            ' an M_NkyRyoritsuRow.
            Return Rows.GetEnumerator
        End Function

        'クローン
        Public Overrides Function Clone() As System.Data.DataTable
            ' The clone comes from CreateInstance, so the cast holds. InitVars then binds the
            ' clone's column fields to its own columns.
            Dim cln As M_NkyRyoritsuDataTable = CType(MyBase.Clone(), M_NkyRyoritsuDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As DataTable
            ' The base DataTable calls this when it needs a new empty instance, so copies it makes
            ' stay M_NkyRyoritsuDataTable.
            Return New M_NkyRyoritsuDataTable()
        End Function

        Friend Sub InitVars()
            ' Fields are bound by column name. A name missing from Columns leaves its field
            ' Nothing without error, so a schema lacking a column fails only later, when that
            ' column's row property is used.
            Me.columnJimushoID = Columns("JimushoID")
            Me.columnNaibuID = Columns("NaibuID")
            Me.columnHokenShubetsu = Columns("HokenShubetsu")
            Me.columnJigyoshoID = Columns("JigyoshoID")
            Me.columnShahoToukyu = Columns("ShahoToukyu")
            Me.columnStartYmd = Columns("StartYmd")
            Me.columnEndYmd = Columns("EndYmd")
            Me.columnZentaiRyoritsu = Columns("ZentaiRyoritsu")
            Me.columnRyoritsu = Columns("Ryoritsu")
            Me.columnShoyoJyogen = Columns("ShoyoJyogen")
            Me.columnComment = Columns("Comment")
            Me.columnRowVersion = Columns("RowVersion")
            Me.columnLastUpdateUserID = Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = Columns("LastUpdateTime")
        End Sub

        Private Sub InitClass()
            ' The order in which columns are added here fixes the ItemArray order that
            ' AddM_NkyRyoritsuRow relies on.
            columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnJimushoID)
            columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnNaibuID)
            columnHokenShubetsu = New DataColumn("HokenShubetsu", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnHokenShubetsu)
            columnJigyoshoID = New DataColumn("JigyoshoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnJigyoshoID)
            columnShahoToukyu = New DataColumn("ShahoToukyu", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnShahoToukyu)
            columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnStartYmd)
            columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnEndYmd)
            columnZentaiRyoritsu = New DataColumn("ZentaiRyoritsu", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnZentaiRyoritsu)
            columnRyoritsu = New DataColumn("Ryoritsu", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnRyoritsu)
            columnShoyoJyogen = New DataColumn("ShoyoJyogen", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnShoyoJyogen)
            columnComment = New DataColumn("Comment", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnComment)
            columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnRowVersion)
            columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnLastUpdateUserID)
            columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Columns.Add(columnLastUpdateTime)
            ' The final True makes the six-column unique constraint the table's PrimaryKey, which
            ' Rows.Find needs.
            Constraints.Add(New UniqueConstraint("NkyRyoritsuDataKey1", New DataColumn() {columnJimushoID, columnNaibuID, columnHokenShubetsu, columnJigyoshoID, columnShahoToukyu, columnStartYmd}, True))
            ' The six key columns reject DBNull, so a row missing any key value fails when it is
            ' added or set.
            columnJimushoID.AllowDBNull = False
            columnNaibuID.AllowDBNull = False
            columnHokenShubetsu.AllowDBNull = False
            columnJigyoshoID.AllowDBNull = False
            columnShahoToukyu.AllowDBNull = False
            columnStartYmd.AllowDBNull = False
        End Sub

        Public Function NewM_NkyRyoritsuRow() As M_NkyRyoritsuRow
            ' NewRow creates a detached row through NewRowFromBuilder. The row joins the table
            ' only when it is passed to AddM_NkyRyoritsuRow or Rows.Add.
            Return CType(NewRow, M_NkyRyoritsuRow)
        End Function

        Protected Overrides Function NewRowFromBuilder( _
                ByVal builder As DataRowBuilder) As DataRow
            ' Every row the table creates is an M_NkyRyoritsuRow. The CType casts to the row type
            ' throughout this class rely on that.
            Return New M_NkyRyoritsuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            ' Reports the row class to the base table, so row arrays it builds, such as the result
            ' of Select, are typed M_NkyRyoritsuRow arrays.
            Return GetType(M_NkyRyoritsuRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' The base handler runs first, so plain RowChanged subscribers see the change before
            ' typed ones do.
            MyBase.OnRowChanged(e)
            ' Testing the hidden event field skips building event arguments when no typed handler
            ' is attached.
            If (Not (Me.M_NkyRyoritsuRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyRyoritsuRowChanged(Me, New M_NkyRyoritsuRowChangeEvent(CType(e.Row, M_NkyRyoritsuRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' RowChanging subscribers and typed Changing handlers both run before the change is
            ' applied, so either can throw to stop it.
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyRyoritsuRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyRyoritsuRowChanging(Me, New M_NkyRyoritsuRowChangeEvent(CType(e.Row, M_NkyRyoritsuRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' The row passed here is already in the Deleted state. Reading its current values
            ' inside a handler fails, so handlers should rely on Action and the row reference.
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyRyoritsuRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyRyoritsuRowDeleted(Me, New M_NkyRyoritsuRowChangeEvent(CType(e.Row, M_NkyRyoritsuRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            ' Raised before the row is marked Deleted, while its values can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyRyoritsuRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyRyoritsuRowDeleting(Me, New M_NkyRyoritsuRowChangeEvent(CType(e.Row, M_NkyRyoritsuRow), e.Action))
            End If
        End Sub

        Public Sub RemoveM_NkyRyoritsuRow( _
                ByVal row As M_NkyRyoritsuRow)
            ' Rows.Remove takes the row out of the collection at once instead of marking it
            ' Deleted. No pending deletion remains for a later update to send.
            Rows.Remove(row)
        End Sub
    End Class

    '=== DataRow ===
    '＊＊＊ M_NkyRyoritsuRow ＊＊＊
    ''' <summary>「M_NkyRyoritsu」行</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyRyoritsuRow
        Inherits DataRow

        ''' <summary>
        ''' The typed table is cached when the row is constructed. Every property reads its column
        ''' name through this cache.
        ''' </summary>
        Private tableM_NkyRyoritsu As M_NkyRyoritsuDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The base constructor has already tied the row to its table through the builder, so
            ' Me.Table is available for the cast.
            tableM_NkyRyoritsu = CType(Me.Table, M_NkyRyoritsuDataTable)
        End Sub

        'NULL可プロパティ
        Public Property NJimushoID() As Object
            Get
                ' N-prefixed properties pass the raw stored value through, so they return DBNull
                ' for a null column.
                Return Me(tableM_NkyRyoritsu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                ' Assigning DBNull through an N-prefixed setter on a key column raises
                ' NoNullAllowedException, because InitClass disallows nulls there.
                Me(tableM_NkyRyoritsu.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        'DB:String[PK] Nullable=False
        Public Property JimushoID() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(tableM_NkyRyoritsu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                ' Changing a key column on a row already in the table re-checks the unique key. A
                ' value that duplicates another row's key raises a ConstraintException.
                Me(tableM_NkyRyoritsu.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NNaibuID() As Object
            Get
                Return Me(tableM_NkyRyoritsu.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Integer[PK] Nullable=False
        Public Property NaibuID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(tableM_NkyRyoritsu.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                ' The Integer setter cannot store DBNull. Use NNaibuID only when a raw Object
                ' value is needed.
                Me(tableM_NkyRyoritsu.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NHokenShubetsu() As Object
            Get
                Return Me(tableM_NkyRyoritsu.HokenShubetsuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.HokenShubetsuColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Integer[PK] Nullable=False
        Public Property HokenShubetsu() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(tableM_NkyRyoritsu.HokenShubetsuColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(tableM_NkyRyoritsu.HokenShubetsuColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NJigyoshoID() As Object
            Get
                Return Me(tableM_NkyRyoritsu.JigyoshoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.JigyoshoIDColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Integer[PK] Nullable=False
        Public Property JigyoshoID() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(tableM_NkyRyoritsu.JigyoshoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(tableM_NkyRyoritsu.JigyoshoIDColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NShahoToukyu() As Object
            Get
                Return Me(tableM_NkyRyoritsu.ShahoToukyuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.ShahoToukyuColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Integer[PK] Nullable=False
        Public Property ShahoToukyu() As Integer
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(tableM_NkyRyoritsu.ShahoToukyuColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(tableM_NkyRyoritsu.ShahoToukyuColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NStartYmd() As Object
            Get
                Return Me(tableM_NkyRyoritsu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.StartYmdColumn.ColumnName) = Value
            End Set
        End Property
        'DB:String[PK] Nullable=False
        Public Property StartYmd() As String
            Get
                Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(tableM_NkyRyoritsu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                ' StartYmd is a string key part, so its text is compared without regard to case
                ' under the dataset setting.
                Me(tableM_NkyRyoritsu.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NEndYmd() As Object
            Get
                Return Me(tableM_NkyRyoritsu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.EndYmdColumn.ColumnName) = Value
            End Set
        End Property
        'DB:String Nullable=True
        Public Property EndYmd() As String
            Get
                Try
                    ' The raw value is handed to NullReplace. Only an InvalidCastException from
                    ' that call is caught, and it is rethrown as a StrongTypingException with the
                    ' cast error as the inner exception.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(tableM_NkyRyoritsu.EndYmdColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tableM_NkyRyoritsu.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NZentaiRyoritsu() As Object
            Get
                Return Me(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Decimal Nullable=True
        Public Property ZentaiRyoritsu() As Decimal
            Get
                Try
                    ' Same wrapping as EndYmd. Use IsZentaiRyoritsuNull to test for null without
                    ' depending on the getter.
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NRyoritsu() As Object
            Get
                Return Me(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Decimal Nullable=True
        Public Property Ryoritsu() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NShoyoJyogen() As Object
            Get
                Return Me(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Decimal Nullable=True
        Public Property ShoyoJyogen() As Decimal
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NComment() As Object
            Get
                Return Me(tableM_NkyRyoritsu.CommentColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.CommentColumn.ColumnName) = Value
            End Set
        End Property
        'DB:String Nullable=True
        Public Property Comment() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(tableM_NkyRyoritsu.CommentColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tableM_NkyRyoritsu.CommentColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NRowVersion() As Object
            Get
                Return Me(tableM_NkyRyoritsu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        'DB:Byte[] Nullable=True
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' A direct CType is used here, so a DBNull value raises InvalidCastException,
                    ' which becomes a StrongTypingException. Check IsRowVersionNull before
                    ' reading.
                    Return CType(Me(tableM_NkyRyoritsu.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                ' The setter stores the array reference it is given.
                Me(tableM_NkyRyoritsu.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        'DB:String Nullable=True
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        'NULL可プロパティ
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
        'DB:DateTime Nullable=True
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' A direct CType to Date also fails on DBNull, so a null LastUpdateTime
                    ' surfaces as a StrongTypingException. Test IsLastUpdateTimeNull first.
                    Return CType(Me(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        Public Function IsEndYmdNull() As Boolean
            ' IsNull reports whether the stored value is DBNull. Only the eight nullable columns
            ' have these Is/Set pairs; the six key columns have none.
            Return IsNull(tableM_NkyRyoritsu.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            ' Stores DBNull, which the N-prefixed getter then returns unchanged.
            Me(tableM_NkyRyoritsu.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsZentaiRyoritsuNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetZentaiRyoritsuNull()
            ' Clears ZentaiRyoritsu. The typed getter then depends on NullReplace for what it
            ' returns.
            Me(tableM_NkyRyoritsu.ZentaiRyoritsuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRyoritsuNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName)
        End Function

        Public Sub SetRyoritsuNull()
            Me(tableM_NkyRyoritsu.RyoritsuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsShoyoJyogenNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName)
        End Function

        Public Sub SetShoyoJyogenNull()
            Me(tableM_NkyRyoritsu.ShoyoJyogenColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsCommentNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.CommentColumn.ColumnName)
        End Function

        Public Sub SetCommentNull()
            Me(tableM_NkyRyoritsu.CommentColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            ' After this, the typed RowVersion getter throws until a new byte array is assigned.
            Me(tableM_NkyRyoritsu.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(tableM_NkyRyoritsu.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return IsNull(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            ' After this, the typed LastUpdateTime getter throws until a date is assigned.
            Me(tableM_NkyRyoritsu.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

    '=== RowChangeEvent ===
    '＊＊＊ M_NkyRyoritsuRowChangeEvent ＊＊＊
    ''' <summary>「M_NkyRyoritsu」行イベント</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyRyoritsuRowChangeEvent
        Inherits System.EventArgs

        ''' <summary>
        ''' Row and action are captured at construction and exposed read-only.
        ''' </summary>
        Private eventRow As M_NkyRyoritsuRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As M_NkyRyoritsuRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyRyoritsuRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                ' Carries the DataRowAction from the base event, such as Add, Change or Delete, so
                ' one handler can tell the cases apart.
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Signature shared by the four typed row events of M_NkyRyoritsuDataTable.
    ''' </summary>
    Public Delegate Sub M_NkyRyoritsuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyRyoritsuRowChangeEvent)

End Class

' Defines a strongly typed DataSet with one table, M_NkyKyuyoAmanoLayout. Each row has a
' six-column unique key (JimushoID, NaibuID, KoyouKbnID, KoumokuKbn, KoumokuID, StartYmd), an
' EndYmd, five AmanoKoumokuID integers, and RowVersion and last-update columns. The outer DataSet
' builds the table in one of three ways: from scratch in InitClass, from a serialized schema plus
' data, or from XML. After a rebuild it calls InitVars so that its cached table field, and the
' table's cached column fields, point at the live objects. The nested table class creates the
' columns and the key constraint, makes typed rows through NewRowFromBuilder, and re-raises the
' base row events as typed events. The row class reads and writes each column by name through the
' table's column properties, and pairs every nullable column with IsXNull and SetXNull methods.
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''表示レイアウトの設定 のデータセットを表します。
'''</summary>
<Serializable(), _
ComponentModel.DesignerCategoryAttribute("code"), _
Diagnostics.DebuggerStepThrough(), _
ComponentModel.ToolboxItem(True)> _
Public Class NkyKyuyoAmanoLayoutData
    Inherits DataSet

    '''<summary>TypeDataSetId key.</summary>
    Public Const TypeDataSetId As String = "NkyKyuyoAmanoLayoutData"

    ''' <summary>
    ''' Cached reference to the typed table, set by InitClass or InitVars. It is Nothing when a
    ''' schema or XML source had no table of that name, and M_NkyKyuyoAmanoLayout then returns
    ''' Nothing too.
    ''' </summary>
    Private tableM_NkyKyuyoAmanoLayout As M_NkyKyuyoAmanoLayoutDataTable

    '''<summary>
    '''Constructor.
    '''</summary>
    Public Sub New()
        MyBase.New()
        ' Builds the default schema before the handlers are attached. SchemaChanged only reacts to
        ' removals, so the initial Add would be ignored in either order.
        InitClass()
        ' Any later removal from Tables or Relations re-runs InitVars, so
        ' tableM_NkyKyuyoAmanoLayout never keeps pointing at a table that has left this set.
        AddHandler Me.Tables.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Relations.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
    End Sub


    '''<summary>
    '''Constructor. 各DataSetはリモーティングとサービス・オブジェクトのパス入りファイルと互換性があります。
    '''</summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        ' The schema text stored under the key "XmlSchema" decides the path. If it is present, the
        ' set is rebuilt from that schema. If it is absent, the code falls back to the default
        ' layout from InitClass.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            ' The schema is loaded into a scratch DataSet first, so its table names and set-level
            ' properties can be inspected before anything is added to this instance.
            ds.ReadXmlSchema(New Xml.XmlTextReader(New IO.StringReader(strSchema)))
            ' The copy constructor copies only table-level properties, not columns, so the typed
            ' table starts empty and gets its columns from the Merge below. If the schema has no
            ' table by this name, nothing is added here.
            If (Not (ds.Tables("M_NkyKyuyoAmanoLayout")) Is Nothing) Then Me.Tables.Add(New M_NkyKyuyoAmanoLayoutDataTable(ds.Tables("M_NkyKyuyoAmanoLayout")))
            ' Set-level properties are copied from the serialized schema rather than taken from
            ' InitClass, so a deserialized set keeps its original name, locale and case rule
            ' instead of en-US and case-insensitive.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add copies the scratch set's columns and constraints into the
            ' tables of this set, including the typed table just added. It must run before
            ' InitVars, which looks those columns up by name.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Re-reads the table and its column fields now that the merged columns exist. Without
            ' this, the column fields of a table made by the copy constructor would stay Nothing.
            Me.InitVars()
        Else
            ' No schema was serialized, so the fixed layout from InitClass is used.
            Me.InitClass()
        End If

        ' Row data is read from info into the tables already in place, so the schema has to be
        ' fully built before this call.
        Me.GetSerializationData(info, context)
        ' Handlers are attached only after rebuilding. Removals during deserialization therefore
        ' do not trigger InitVars early.
        AddHandler Me.Tables.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Relations.CollectionChanged, New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
    End Sub


    '''<summary>
    '''Property M_NkyKyuyoAmanoLayout.
    '''</summary>
    <ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibilityAttribute(ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKyuyoAmanoLayout() As M_NkyKyuyoAmanoLayoutDataTable
        Get
            ' This is the field cached by InitClass or InitVars. After a schema-based rebuild
            ' without the table, it can be Nothing.
            Return Me.tableM_NkyKyuyoAmanoLayout
        End Get
    End Property


    ''' <summary>
    ''' Copies structure only, not rows. InitVars then re-reads the table from the clone's own
    ''' Tables collection, so the clone's cached field refers to its own table rather than to one
    ''' from this instance.
    ''' </summary>
    Public Overloads Overrides Function Clone() As DataSet
        Dim cln As NkyKyuyoAmanoLayoutData = CType(MyBase.Clone, NkyKyuyoAmanoLayoutData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the Tables collection out of serialized output for this set. The
    ''' table's content is instead rebuilt by the serialization constructor and ReadXmlSerializable.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returning False likewise keeps Relations out of serialized output, matching
    ''' ShouldSerializeTables.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reads schema and data together from XML and follows the same rebuild steps as the
    ''' serialization constructor. The difference is that ReadXml supplies both schema and rows in
    ''' one pass.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        ' Reset empties this set first so the incoming table does not collide with an existing
        ' table of the same name. Tables.Add would reject such a duplicate. The removal also fires
        ' SchemaChanged, which sets the cached field to Nothing until the InitVars call below.
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ' The scratch set receives both the schema and the rows in the XML, so the Merge below
        ' carries data as well as columns.
        ds.ReadXml(reader)
        If (Not (ds.Tables("M_NkyKyuyoAmanoLayout")) Is Nothing) Then Me.Tables.Add(New M_NkyKyuyoAmanoLayoutDataTable(ds.Tables("M_NkyKyuyoAmanoLayout")))
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Merging with preserveChanges False brings the scratch rows in with their state as read.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Serializes the current schema into memory and parses it back as an XmlSchema object. This is
    ''' what a caller gets when it asks for this set's schema.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As System.Xml.Schema.XmlSchema
        Dim stream As IO.MemoryStream = New IO.MemoryStream
        ' Passing Nothing as the encoding makes the XmlTextWriter fall back to its default
        ' encoding.
        Me.WriteXmlSchema(New Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream to the start. Without this, the reader would begin at the end of the
        ' written schema and find nothing.
        stream.Position = 0
        Return System.Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Refreshes the cached table reference after any rebuild, clone or removal, then lets the
    ''' table refresh its column fields.
    ''' </summary>
    Friend Sub InitVars()
        ' Tables returns Nothing for a missing name, and CType passes Nothing through. A table
        ' with this name that is a plain DataTable would make the cast throw.
        Me.tableM_NkyKyuyoAmanoLayout = CType(Me.Tables("M_NkyKyuyoAmanoLayout"), M_NkyKyuyoAmanoLayoutDataTable)
        ' Skips the column refresh when the table is absent, so a set without this table can still
        ' be used.
        If (Not (Me.tableM_NkyKyuyoAmanoLayout) Is Nothing) Then Me.tableM_NkyKyuyoAmanoLayout.InitVars()
    End Sub

    ''' <summary>
    ''' Sets up the default layout used by the parameterless constructor, and by deserialization
    ''' when no schema was stored.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = NkyKyuyoAmanoLayoutData.TypeDataSetId
        Me.Prefix = ""
        ' The locale is fixed to en-US whatever the machine culture is, so string comparison and
        ' sorting in this set behave the same on every host.
        Me.Locale = New Globalization.CultureInfo("en-US")
        ' Case-insensitive comparison also applies to the unique key and to Find. For example,
        ' rows whose JimushoID values are "ab" and "AB" with otherwise equal key columns count as
        ' duplicates.
        Me.CaseSensitive = False
        ' Keeps the unique key and the non-null rules of the key columns checked as rows are added
        ' or changed.
        Me.EnforceConstraints = True
        ' The field is assigned before Tables.Add, so it is valid as soon as the table joins the
        ' set.
        Me.tableM_NkyKyuyoAmanoLayout = New M_NkyKyuyoAmanoLayoutDataTable
        Me.Tables.Add(Me.tableM_NkyKyuyoAmanoLayout)
    End Sub

    ''' <summary>
    ''' Returning False keeps the M_NkyKyuyoAmanoLayout property from being written separately by
    ''' designer serialization.
    ''' </summary>
    Private Function ShouldSerializeM_NkyKyuyoAmanoLayout() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals invalidate the cached fields. Additions and refreshes are ignored because a
    ''' new table is picked up by InitVars wherever a rebuild happens.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then Me.InitVars()
    End Sub


    ''' <summary>
    ''' Signature shared by all four typed row events. The handler receives the typed row and the
    ''' action, wrapped in M_NkyKyuyoAmanoLayoutRowChangeEvent.
    ''' </summary>
    Public Delegate Sub M_NkyKyuyoAmanoLayoutRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoAmanoLayoutRowChangeEvent)

    '''<summary>Represents the strongly named DataTable class.</summary>
    <Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoAmanoLayoutDataTable
        Inherits DataTable
        Implements Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects used by the row accessors. InitClass sets them on a new table, and
        ''' InitVars re-reads them after a clone, merge or deserialization.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnKoyouKbnID As DataColumn
        Private columnKoumokuKbn As DataColumn
        Private columnKoumokuID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnAmanoKoumokuID1 As DataColumn
        Private columnAmanoKoumokuID2 As DataColumn
        Private columnAmanoKoumokuID3 As DataColumn
        Private columnAmanoKoumokuID4 As DataColumn
        Private columnAmanoKoumokuID5 As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' The table name must match the "M_NkyKyuyoAmanoLayout" lookups in the DataSet's InitVars,
        ''' constructor and ReadXmlSerializable.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyKyuyoAmanoLayout")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level properties from a schema-loaded table without creating any columns,
        ''' so the column fields stay Nothing until the owning set merges columns in and calls
        ''' InitVars. The source table must belong to a DataSet, because its properties are compared
        ''' against that set's.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case rule, locale and namespace are copied only when they differ from the source's
            ' DataSet. Otherwise this table keeps inheriting them from whichever set it is added
            ' to.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then Me.CaseSensitive = table.CaseSensitive
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then Me.Locale = table.Locale
            If (table.Namespace <> table.DataSet.Namespace) Then Me.Namespace = table.Namespace
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Rows.Count includes rows that are marked deleted but not yet accepted, so this can
        ''' exceed the number of live rows.
        ''' </summary>
        <ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The Friend column accessors exist so the row class can get column names without
        ''' searching the Columns collection.
        ''' </summary>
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

        Friend ReadOnly Property KoyouKbnIDColumn() As DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Friend ReadOnly Property KoumokuKbnColumn() As DataColumn
            Get
                Return Me.columnKoumokuKbn
            End Get
        End Property

        Friend ReadOnly Property KoumokuIDColumn() As DataColumn
            Get
                Return Me.columnKoumokuID
            End Get
        End Property

        Friend ReadOnly Property StartYmdColumn() As DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Friend ReadOnly Property EndYmdColumn() As DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Friend ReadOnly Property AmanoKoumokuID1Column() As DataColumn
            Get
                Return Me.columnAmanoKoumokuID1
            End Get
        End Property

        Friend ReadOnly Property AmanoKoumokuID2Column() As DataColumn
            Get
                Return Me.columnAmanoKoumokuID2
            End Get
        End Property

        Friend ReadOnly Property AmanoKoumokuID3Column() As DataColumn
            Get
                Return Me.columnAmanoKoumokuID3
            End Get
        End Property

        Friend ReadOnly Property AmanoKoumokuID4Column() As DataColumn
            Get
                Return Me.columnAmanoKoumokuID4
            End Get
        End Property

        Friend ReadOnly Property AmanoKoumokuID5Column() As DataColumn
            Get
                Return Me.columnAmanoKoumokuID5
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
        ''' Casts the base row to the typed row. An index outside the range 0 to Count minus 1
        ''' throws from Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoAmanoLayoutRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoAmanoLayoutRow)
            End Get
        End Property

        ''' <summary>
        ''' These four typed events are raised from the On… overrides below, after the base events
        ''' have run.
        ''' </summary>
        Public Event M_NkyKyuyoAmanoLayoutRowChanged As M_NkyKyuyoAmanoLayoutRowChangeEventHandler
        Public Event M_NkyKyuyoAmanoLayoutRowChanging As M_NkyKyuyoAmanoLayoutRowChangeEventHandler
        Public Event M_NkyKyuyoAmanoLayoutRowDeleted As M_NkyKyuyoAmanoLayoutRowChangeEventHandler
        Public Event M_NkyKyuyoAmanoLayoutRowDeleting As M_NkyKyuyoAmanoLayoutRowChangeEventHandler

        ''' <summary>
        ''' The row must come from NewM_NkyKyuyoAmanoLayoutRow on this table. A duplicate key or a
        ''' missing key value is rejected on Add.
        ''' </summary>
        Public Overloads Sub AddM_NkyKyuyoAmanoLayoutRow(ByVal row As M_NkyKyuyoAmanoLayoutRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds and adds a row in one call. The parameters map by position onto the column order
        ''' that InitClass creates. Because Integer and Date parameters cannot be Nothing, this
        ''' overload always writes real values into the AmanoKoumokuID and LastUpdateTime columns
        ''' rather than DBNull.
        ''' </summary>
        Public Overloads Function AddM_NkyKyuyoAmanoLayoutRow( _
                                 ByVal JimushoID As String, _
                                 ByVal NaibuID As Integer, _
                                 ByVal KoyouKbnID As Integer, _
                                 ByVal KoumokuKbn As String, _
                                 ByVal KoumokuID As Integer, _
                                 ByVal StartYmd As String, _
                                 ByVal EndYmd As String, _
                                 ByVal AmanoKoumokuID1 As Integer, _
                                 ByVal AmanoKoumokuID2 As Integer, _
                                 ByVal AmanoKoumokuID3 As Integer, _
                                 ByVal AmanoKoumokuID4 As Integer, _
                                 ByVal AmanoKoumokuID5 As Integer, _
                                 ByVal RowVersion As Byte(), _
                                 ByVal LastUpdateUserID As String, _
                                 ByVal LastUpdateTime As Date _
                                 ) As M_NkyKyuyoAmanoLayoutRow
            Dim rowM_NkyKyuyoAmanoLayoutRow As M_NkyKyuyoAmanoLayoutRow = CType(Me.NewRow, M_NkyKyuyoAmanoLayoutRow)
            ' The upper bound 14 gives 15 slots, indices 0 through 14, one for each column in
            ' InitClass order. Adding a column means extending this array and the index mapping.
            Dim columnValuesArray(14) As Object
            columnValuesArray(0) = JimushoID
            columnValuesArray(1) = NaibuID
            columnValuesArray(2) = KoyouKbnID
            columnValuesArray(3) = KoumokuKbn
            columnValuesArray(4) = KoumokuID
            columnValuesArray(5) = StartYmd
            columnValuesArray(6) = EndYmd
            columnValuesArray(7) = AmanoKoumokuID1
            columnValuesArray(8) = AmanoKoumokuID2
            columnValuesArray(9) = AmanoKoumokuID3
            columnValuesArray(10) = AmanoKoumokuID4
            columnValuesArray(11) = AmanoKoumokuID5
            columnValuesArray(12) = RowVersion
            columnValuesArray(13) = LastUpdateUserID
            columnValuesArray(14) = LastUpdateTime
            ' Values are set while the row is still detached. The unique and non-null checks then
            ' apply at Rows.Add, which throws for a key that already exists.
            rowM_NkyKyuyoAmanoLayoutRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyKyuyoAmanoLayoutRow)
            Return rowM_NkyKyuyoAmanoLayoutRow
        End Function

        ''' <summary>
        ''' Looks a row up by the primary key that InitClass defines through the UniqueConstraint.
        ''' Returns Nothing when no row matches.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKoyouKbnIDKoumokuKbnKoumokuIDStartYmd( _
                         ByVal JimushoID As String, _
                         ByVal NaibuID As Integer, _
                         ByVal KoyouKbnID As Integer, _
                         ByVal KoumokuKbn As String, _
                         ByVal KoumokuID As Integer, _
                         ByVal StartYmd As String _
                         ) As M_NkyKyuyoAmanoLayoutRow
            ' The array order must match the key column order in the constraint. Because
            ' CaseSensitive is False on the set, a StartYmd or JimushoID differing only in letter
            ' case still matches.
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoyouKbnID, KoumokuKbn, KoumokuID, StartYmd}), M_NkyKyuyoAmanoLayoutRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table's rows directly. Each item is a
        ''' M_NkyKyuyoAmanoLayoutRow typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base clone copies structure into an instance from CreateInstance. InitVars then
        ''' re-reads the column fields from the clone's own Columns collection.
        ''' </summary>
        Public Overloads Overrides Function Clone() As DataTable
            Dim cln As M_NkyKyuyoAmanoLayoutDataTable = CType(MyBase.Clone, M_NkyKyuyoAmanoLayoutDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes base cloning and copying produce this typed class, so NewRowFromBuilder still
        ''' yields typed rows in the copy.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKyuyoAmanoLayoutDataTable
        End Function

        ''' <summary>
        ''' Each lookup is by column name and yields Nothing for a name that is absent. The row
        ''' properties for that column would then fail when they read ColumnName.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoumokuKbn = MyBase.Columns("KoumokuKbn")
            Me.columnKoumokuID = MyBase.Columns("KoumokuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnAmanoKoumokuID1 = MyBase.Columns("AmanoKoumokuID1")
            Me.columnAmanoKoumokuID2 = MyBase.Columns("AmanoKoumokuID2")
            Me.columnAmanoKoumokuID3 = MyBase.Columns("AmanoKoumokuID3")
            Me.columnAmanoKoumokuID4 = MyBase.Columns("AmanoKoumokuID4")
            Me.columnAmanoKoumokuID5 = MyBase.Columns("AmanoKoumokuID5")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' Creates all fifteen columns in a fixed order. That order is the ItemArray index order
        ''' that AddM_NkyKyuyoAmanoLayoutRow relies on.
        ''' </summary>
        Private Sub InitClass()
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New DataColumn("KoyouKbnID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuKbn = New DataColumn("KoumokuKbn", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New DataColumn("KoumokuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoumokuID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnAmanoKoumokuID1 = New DataColumn("AmanoKoumokuID1", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID1)
            Me.columnAmanoKoumokuID2 = New DataColumn("AmanoKoumokuID2", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID2)
            Me.columnAmanoKoumokuID3 = New DataColumn("AmanoKoumokuID3", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID3)
            Me.columnAmanoKoumokuID4 = New DataColumn("AmanoKoumokuID4", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID4)
            Me.columnAmanoKoumokuID5 = New DataColumn("AmanoKoumokuID5", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmanoKoumokuID5)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(Date), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' Passing True makes these six columns the table's primary key, which is what
            ' Rows.Find in the FindBy method uses. No two rows may share all six values.
            Me.Constraints.Add(New UniqueConstraint("NkyKyuyoAmanoLayoutDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKoyouKbnID, Me.columnKoumokuKbn, Me.columnKoumokuID, Me.columnStartYmd}, True))
            ' Only the key columns forbid DBNull. The other nine accept it, and those nine are the
            ' columns with IsXNull and SetXNull methods in the row class.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKoyouKbnID.AllowDBNull = False
            Me.columnKoumokuKbn.AllowDBNull = False
            Me.columnKoumokuID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' NewRow goes through NewRowFromBuilder, so the cast always succeeds. The returned row is
        ''' detached until it is added.
        ''' </summary>
        Public Function NewM_NkyKyuyoAmanoLayoutRow() As M_NkyKyuyoAmanoLayoutRow
            Return CType(Me.NewRow, M_NkyKyuyoAmanoLayoutRow)
        End Function

        ''' <summary>
        ''' The base class calls this for each new row, which is why every row in this table is a
        ''' M_NkyKyuyoAmanoLayoutRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKyuyoAmanoLayoutRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it needs to create typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKyuyoAmanoLayoutRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' Base handlers run first. The typed event is then raised only if it has at least one
            ' handler, judged by its backing field.
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyKyuyoAmanoLayoutRowChangedEvent) Is Nothing) Then RaiseEvent M_NkyKyuyoAmanoLayoutRowChanged(Me, New M_NkyKyuyoAmanoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            ' Fires before the change is committed, with the same typed wrapping as RowChanged.
            If (Not (Me.M_NkyKyuyoAmanoLayoutRowChangingEvent) Is Nothing) Then RaiseEvent M_NkyKyuyoAmanoLayoutRowChanging(Me, New M_NkyKyuyoAmanoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            ' Fires after a row is marked deleted. Handlers get the typed row and the Delete
            ' action.
            If (Not (Me.M_NkyKyuyoAmanoLayoutRowDeletedEvent) Is Nothing) Then RaiseEvent M_NkyKyuyoAmanoLayoutRowDeleted(Me, New M_NkyKyuyoAmanoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoLayoutRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            ' Fires before deletion, following the same pattern as the other overrides.
            If (Not (Me.M_NkyKyuyoAmanoLayoutRowDeletingEvent) Is Nothing) Then RaiseEvent M_NkyKyuyoAmanoLayoutRowDeleting(Me, New M_NkyKyuyoAmanoLayoutRowChangeEvent(CType(e.Row, M_NkyKyuyoAmanoLayoutRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove drops the row outright instead of marking it deleted, so no Deleted-state
        ''' row remains for a later database update.
        ''' </summary>
        Public Sub RemoveM_NkyKyuyoAmanoLayoutRow(ByVal row As M_NkyKyuyoAmanoLayoutRow)
            Me.Rows.Remove(row)
        End Sub
    End Class

    '''<summary>Represents strongly named DataRow class.</summary>
    <Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoAmanoLayoutRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is cached once at construction, so each accessor can reach the column
        ''' properties without casting Me.Table again.
        ''' </summary>
        Private tableM_NkyKyuyoAmanoLayout As M_NkyKyuyoAmanoLayoutDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder has already attached the row to its table, so Me.Table is the typed
            ' table that created it.
            Me.tableM_NkyKyuyoAmanoLayout = CType(Me.Table, M_NkyKyuyoAmanoLayoutDataTable)
        End Sub

        ''' <summary>
        ''' The N-prefixed properties read and write the raw cell value, including DBNull. Callers
        ''' use them to test or store a null directly.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' The typed getter passes the raw value through NullReplace.NStr before returning
                ' it, with no try block around the call.
                Return NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoLayout.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                ' Key column. Setting it on a row in the table triggers the unique-key check for
                ' the whole key.
                Me(Me.tableM_NkyKyuyoAmanoLayout.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                ' Same pattern for an Integer key column: the raw value goes through
                ' NullReplace.NInt.
                Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.KoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' StartYmd is stored as a String, and as the last key column it takes part in both the
        ''' unique constraint and FindBy.
        ''' </summary>
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoLayout.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoLayout.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the key columns, this getter wraps any InvalidCastException in a
        ''' StrongTypingException that carries the Japanese DBNull message.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' Storing Nothing or a string here is allowed. SetEndYmdNull stores DBNull
                ' explicitly.
                Me(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID1() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable Integer column read through NullReplace.NInt. An InvalidCastException from the
        ''' conversion is rethrown as StrongTypingException.
        ''' </summary>
        Public Property AmanoKoumokuID1() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID2() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern as AmanoKoumokuID1, applied to the second of the five AmanoKoumokuID
        ''' columns.
        ''' </summary>
        Public Property AmanoKoumokuID2() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID3() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName) = value
            End Set
        End Property

        Public Property AmanoKoumokuID3() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID4() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName) = value
            End Set
        End Property

        Public Property AmanoKoumokuID4() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName) = value
            End Set
        End Property

        Public Property NAmanoKoumokuID5() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName) = value
            End Set
        End Property

        Public Property AmanoKoumokuID5() As Integer
            Get
                Try
                    Return NullReplace.NInt(Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' CType of DBNull to Byte() raises InvalidCastException, so reading a null RowVersion
        ''' always ends in StrongTypingException. Callers should test IsRowVersionNull first.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    ' LastUpdateUserID is nullable. Its getter follows the wrapped
                    ' NullReplace.NStr pattern.
                    Return NullReplace.NStr(Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' CDate cannot convert DBNull and throws InvalidCastException, so a null
                    ' LastUpdateTime surfaces as StrongTypingException. Use IsLastUpdateTimeNull
                    ' to check beforehand.
                    Return CDate(Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Checks the cell by column name. This is the safe test to run before the typed EndYmd
        ''' getter.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            ' Writes DBNull, which the column accepts because only the six key columns set
            ' AllowDBNull to False.
            Me(Me.tableM_NkyKyuyoAmanoLayout.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Null test for the first AmanoKoumokuID column, to use before reading the Integer
        ''' property.
        ''' </summary>
        Public Function IsAmanoKoumokuID1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuID1Null()
            Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID1Column.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuID2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuID2Null()
            Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID2Column.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuID3Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuID3Null()
            Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID3Column.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuID4Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName)
        End Function

        Public Sub SetAmanoKoumokuID4Null()
            Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID4Column.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsAmanoKoumokuID5Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName)
        End Function

        ''' <summary>
        ''' Clears the fifth AmanoKoumokuID column to DBNull. The typed setter cannot do this
        ''' because it takes an Integer.
        ''' </summary>
        Public Sub SetAmanoKoumokuID5Null()
            Me(Me.tableM_NkyKyuyoAmanoLayout.AmanoKoumokuID5Column.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Clears RowVersion to DBNull. After this, reading RowVersion throws StrongTypingException
        ''' until a value is set again.
        ''' </summary>
        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoAmanoLayout.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Clears LastUpdateTime to DBNull. Because it is a Date, the typed setter cannot store a
        ''' null.
        ''' </summary>
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoAmanoLayout.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>Row event argument class.</summary>
    <Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoAmanoLayoutRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Row and action are fixed at construction and exposed read-only, so every handler of one
        ''' event sees the same values.
        ''' </summary>
        Private eventRow As M_NkyKyuyoAmanoLayoutRow
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Built by the table's On… overrides from the base event's row, cast to the typed row, and
        ''' its action.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyKyuyoAmanoLayoutRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoAmanoLayoutRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction from the base event, such as Add, Change or Delete.
        ''' </summary>
        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class

' Holds rows of the M_NkyShichoson table in memory as a typed DataSet, with the typed table, typed
' row and typed event-argument classes nested inside it. The DataSet owns one
' M_NkyShichosonDataTable, which the M_NkyShichoson property exposes and whose rows are keyed by
' JimushoID, NaibuID, ShichosonID and StartYmd together. Callers create, find and remove rows
' through the table, then read and write columns through the row's properties. Those properties
' look each column up by name through DataColumn fields cached on the table. Every path that
' builds or replaces the table (construction, deserialization, ReadXmlSerializable, Clone, removal
' from Tables) leaves these cached fields bound, either by InitClass creating them or by InitVars
' re-reading them by name.
Imports Jalnorex.Ixvorio.Framework.Library

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Public Class NkyShichosonData
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' DataSet name given by InitClass to a freshly built instance; the deserialization and
    ''' ReadXmlSerializable paths instead take DataSetName from the incoming schema, so a loaded
    ''' instance may carry a different name.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyShichosonData"

    ''' <summary>
    ''' Cached reference to the typed table, returned by the M_NkyShichoson property; InitVars
    ''' resets it from Tables whenever the table set may have changed.
    ''' </summary>
    Private tableM_NkyShichoson As M_NkyShichosonDataTable

    ''' <summary>
    ''' Builds the schema first and subscribes to collection changes afterwards, so the Tables.Add
    ''' inside InitClass does not reach SchemaChanged.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
        ' One handler serves both collections; SchemaChanged reacts only to removals, which can
        ' leave the cached table field stale.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Rebuilds the instance from binary serialization data in two stages: first the schema, read
    ''' from the "XmlSchema" entry, then the rows through GetSerializationData, which need the table
    ''' and columns to exist already.
    ''' </summary>
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)

        ' CStr of a missing or null entry yields Nothing, which selects the InitClass branch below
        ' and gives the default schema instead of the stored one.
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))

        If (strSchema IsNot Nothing) Then
            ' The schema is parsed into a throwaway untyped DataSet, so the typed table can be
            ' created in its place before any columns are merged in.
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))

            ' The typed table built here copies only table-level settings from the parsed one and
            ' has no columns yet; the Merge below adds the columns and constraints.
            If (Not (ds.Tables("M_NkyShichoson")) Is Nothing) Then
                Me.Tables.Add(New M_NkyShichosonDataTable(ds.Tables("M_NkyShichoson")))
            End If

            ' DataSet-level settings are copied before the Merge so the merged table is added
            ' under the stored name, namespace, locale and case rules, not the defaults.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' MissingSchemaAction.Add lets the Merge add the columns and constraints the empty
            ' typed table lacks; preserveChanges False means the incoming values win over the
            ' existing ones.
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            ' Needed after the Merge, because only now do the columns exist for InitVars to bind;
            ' without it the row properties would dereference Nothing column fields.
            Me.InitVars()
        Else
            ' With no stored schema the default schema is built, so the rows read next must match
            ' the columns InitClass creates.
            Me.InitClass()
        End If

        ' Reads the serialized rows into the tables that now exist.
        Me.GetSerializationData(info, context)

        ' Subscribed last, as in the parameterless constructor, so the table additions above do
        ' not reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Returns Nothing once the table has been removed from Tables, because SchemaChanged then
    ''' reruns InitVars, which finds no table under that name.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(False), _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyShichoson() As M_NkyShichosonDataTable
        Get
            Return Me.tableM_NkyShichoson
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema into a new instance; InitVars then points the clone's
    ''' cached table and column fields at the clone's own table.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShichosonData = CType(MyBase.Clone, NkyShichosonData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the Tables collection out of designer serialization; the typed table
    ''' and its schema are rebuilt by this class instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same reasoning as ShouldSerializeTables, applied to the Relations collection.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Loads the instance from XML by the same steps as the deserialization constructor: parse into
    ''' an untyped DataSet, add an empty typed table, copy settings, Merge, then InitVars.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        ' Reset clears existing tables and relations so the typed table added next is the only one
        ' named M_NkyShichoson.
        Me.Reset()
        Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
        ' If the XML has no M_NkyShichoson table, none is added and InitVars leaves the cached
        ' table field as Nothing.
        ds.ReadXml(reader)

        If (Not (ds.Tables("M_NkyShichoson")) Is Nothing) Then
            Me.Tables.Add(New M_NkyShichosonDataTable(ds.Tables("M_NkyShichoson")))
        End If

        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Builds the XmlSchema object by writing this instance's schema into memory and parsing it
    ''' back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; otherwise the reader would start at the end and find
        ' no schema to parse.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Rebinds the cached table field by name and, when the table exists, its column fields too.
    ''' CType throws InvalidCastException if a table of that name exists but is not the typed class.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_NkyShichoson = CType(Me.Tables("M_NkyShichoson"), M_NkyShichosonDataTable)

        If (Not (Me.tableM_NkyShichoson) Is Nothing) Then
            Me.tableM_NkyShichoson.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Sets the default DataSet settings and creates the one typed table. Only the parameterless
    ''' constructor and the deserialization path with no stored schema use it.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' A fixed culture keeps string comparison and sorting the same on every machine, whatever
        ' the current culture of the thread.
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        ' The table inherits this setting, so key strings are compared ignoring case: rows with
        ' JimushoID "ab" and "AB" and equal other keys collide under the unique constraint.
        Me.CaseSensitive = False
        ' With constraints on, adding a row whose four key values duplicate an existing row throws
        ' ConstraintException at once.
        Me.EnforceConstraints = True
        Me.tableM_NkyShichoson = New M_NkyShichosonDataTable()
        Me.Tables.Add(Me.tableM_NkyShichoson)
    End Sub

    ''' <summary>
    ''' Returns False under the ShouldSerialize naming pattern, so the M_NkyShichoson property is
    ''' not persisted by the designer.
    ''' </summary>
    Private Function ShouldSerializeM_NkyShichoson() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reacts only to Remove actions. After a table or relation is removed, InitVars rereads Tables
    ''' so the cached field no longer points at the removed table.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Handler type for the four typed row events; the argument carries the typed row and its
    ''' DataRowAction.
    ''' </summary>
    Public Delegate Sub M_NkyShichosonRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShichosonRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyShichosonDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Cached columns of this table, set either by InitClass when it creates them or by
        ''' InitVars when it looks them up by name. The row properties read them, so they must be
        ''' bound before any row is read or written.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn
        Private columnNaibuID As Global.System.Data.DataColumn
        Private columnShichosonID As Global.System.Data.DataColumn
        Private columnStartYmd As Global.System.Data.DataColumn
        Private columnEndYmd As Global.System.Data.DataColumn
        Private columnShichosonCode As Global.System.Data.DataColumn
        Private columnShichosonName As Global.System.Data.DataColumn
        Private columnShichosonNameFurigana As Global.System.Data.DataColumn
        Private columnKozaCode As Global.System.Data.DataColumn
        Private columnShiteiCode As Global.System.Data.DataColumn
        Private columnRowVersion As Global.System.Data.DataColumn
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' Creates the table with its fixed name and full column set, key and null rules.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyShichoson")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies only the table-level settings of an existing table and creates no columns, so the
        ''' caller must add the columns, for example through Merge, and then call InitVars. The
        ''' argument must belong to a DataSet, because its DataSet's settings are read.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are set only where the source table differs
            ' from its own DataSet, so otherwise this table keeps inheriting them from the DataSet
            ' it joins.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Compares cultures by their names, so two CultureInfo objects with the same name
            ' count as equal.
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

        ''' <summary>
        ''' Same value as Rows.Count, hidden from property browsers.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The column accessors are Friend, so code outside the assembly reaches columns only
        ''' through the row properties or the base Columns collection.
        ''' </summary>
        Friend ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Friend ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        Friend ReadOnly Property ShichosonIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonID
            End Get
        End Property

        Friend ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Friend ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Friend ReadOnly Property ShichosonCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonCode
            End Get
        End Property

        Friend ReadOnly Property ShichosonNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonName
            End Get
        End Property

        Friend ReadOnly Property ShichosonNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShichosonNameFurigana
            End Get
        End Property

        Friend ReadOnly Property KozaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKozaCode
            End Get
        End Property

        Friend ReadOnly Property ShiteiCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiteiCode
            End Get
        End Property

        Friend ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Friend ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        Friend ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Typed indexer over Rows; an index outside 0 to Count - 1 throws, as it does on Rows.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShichosonRow
            Get
                Return CType(Me.Rows(index), M_NkyShichosonRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised from the OnRow overrides below, only when a handler is
        ''' attached.
        ''' </summary>
        Public Event M_NkyShichosonRowChanged As M_NkyShichosonRowChangeEventHandler

        Public Event M_NkyShichosonRowChanging As M_NkyShichosonRowChangeEventHandler

        Public Event M_NkyShichosonRowDeleted As M_NkyShichosonRowChangeEventHandler

        Public Event M_NkyShichosonRowDeleting As M_NkyShichosonRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created earlier with NewM_NkyShichosonRow; a row already in a table, or one
        ''' whose key duplicates another row, makes Rows.Add throw.
        ''' </summary>
        Public Overloads Sub AddM_NkyShichosonRow(ByVal row As M_NkyShichosonRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call, then returns it. Duplicate keys make Rows.Add
        ''' throw, and no row is added.
        ''' </summary>
        Public Overloads Function AddM_NkyShichosonRow( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal ShichosonID As Integer, _
            ByVal StartYmd As String, _
            ByVal EndYmd As String, _
            ByVal ShichosonCode As String, _
            ByVal ShichosonName As String, _
            ByVal ShichosonNameFurigana As String, _
            ByVal KozaCode As String, _
            ByVal ShiteiCode As String, _
            ByVal RowVersion() As Byte, _
            ByVal LastUpdateUserID As String, _
            ByVal LastUpdateTime As Date) As M_NkyShichosonRow
            Dim rowM_NkyShichosonRow As M_NkyShichosonRow = CType(Me.NewRow, M_NkyShichosonRow)
            ' Values are assigned by position, so this order must match the order of the table's
            ' columns. InitClass adds them in exactly this order, but a table rebuilt through
            ' Merge takes its order from the incoming schema.
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, ShichosonID, StartYmd, EndYmd, ShichosonCode, ShichosonName, ShichosonNameFurigana, KozaCode, ShiteiCode, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyShichosonRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyShichosonRow)
            Return rowM_NkyShichosonRow
        End Function

        ''' <summary>
        ''' Needs the primary key set up in InitClass; the four values go in key order, and the
        ''' result is Nothing when no row matches. With CaseSensitive False, ("ab", 1, 2, "x") also
        ''' finds a row stored as ("AB", 1, 2, "x").
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDShichosonIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal ShichosonID As Integer, ByVal StartYmd As String) As M_NkyShichosonRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, ShichosonID, StartYmd}), M_NkyShichosonRow)
        End Function

        ''' <summary>
        ''' Lets For Each walk the table's rows; the items come back as Object and need a cast to
        ''' M_NkyShichosonRow.
        ''' </summary>
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone copies the schema into a new table built by CreateInstance; InitVars then
        ''' binds the clone's column fields to its own columns.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShichosonDataTable = CType(MyBase.Clone, M_NkyShichosonDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations such as Clone and Copy create this typed class rather than a plain
        ''' DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShichosonDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name; a name missing from Columns leaves that field Nothing, and
        ''' any row property using it then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShichosonID = MyBase.Columns("ShichosonID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShichosonCode = MyBase.Columns("ShichosonCode")
            Me.columnShichosonName = MyBase.Columns("ShichosonName")
            Me.columnShichosonNameFurigana = MyBase.Columns("ShichosonNameFurigana")
            Me.columnKozaCode = MyBase.Columns("KozaCode")
            Me.columnShiteiCode = MyBase.Columns("ShiteiCode")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' Adds the thirteen columns in the order that AddM_NkyShichosonRow fills them by position.
        ''' </summary>
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShichosonID = New Global.System.Data.DataColumn("ShichosonID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonID)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShichosonCode = New Global.System.Data.DataColumn("ShichosonCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCode)
            Me.columnShichosonName = New Global.System.Data.DataColumn("ShichosonName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonName)
            Me.columnShichosonNameFurigana = New Global.System.Data.DataColumn("ShichosonNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonNameFurigana)
            Me.columnKozaCode = New Global.System.Data.DataColumn("KozaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKozaCode)
            Me.columnShiteiCode = New Global.System.Data.DataColumn("ShiteiCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiteiCode)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' The last argument True makes these four columns the PrimaryKey, which Rows.Find
            ' relies on; the constraint name is reused from the DataSet's key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("NkyShichosonDataKey1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnShichosonID, Me.columnStartYmd}, True))
            ' The key columns reject DBNull, so setting any of them to DBNull throws
            ' NoNullAllowedException; only the other nine columns get IsNull and SetNull helpers
            ' on the row.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnShichosonID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached typed row carrying the table's schema; it joins the table only when
        ''' passed to AddM_NkyShichosonRow.
        ''' </summary>
        Public Function NewM_NkyShichosonRow() As M_NkyShichosonRow
            Return CType(Me.NewRow, M_NkyShichosonRow)
        End Function

        ''' <summary>
        ''' The hook that makes NewRow, and therefore every row this table creates, an
        ''' M_NkyShichosonRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShichosonRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base class which row type to use when it builds typed row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShichosonRow)
        End Function

        ''' <summary>
        ''' The base event runs first, so plain RowChanged handlers see the change before the typed
        ''' handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyShichosonRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyShichosonRowChanged(Me, New M_NkyShichosonRowChangeEvent(CType(e.Row, M_NkyShichosonRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Runs before a change is committed; a typed handler that throws here stops the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyShichosonRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyShichosonRowChanging(Me, New M_NkyShichosonRowChangeEvent(CType(e.Row, M_NkyShichosonRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised after a row is deleted; the row then has Deleted state, so reading its current
        ''' values throws.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyShichosonRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyShichosonRowDeleted(Me, New M_NkyShichosonRowChangeEvent(CType(e.Row, M_NkyShichosonRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before the deletion, while the row's values are still readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyShichosonRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyShichosonRowDeleting(Me, New M_NkyShichosonRowChangeEvent(CType(e.Row, M_NkyShichosonRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes the row and accepts the deletion at once, so it will not reach a
        ''' data source as a pending delete.
        ''' </summary>
        Public Sub RemoveM_NkyShichosonRow(ByVal row As M_NkyShichosonRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyShichosonRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' Owning typed table, cached when the row is built, so each property reaches its column's
        ''' name without a cast.
        ''' </summary>
        Private tableM_NkyShichoson As M_NkyShichosonDataTable

        ''' <summary>
        ''' Rows are built only through the table's NewRowFromBuilder, so Table is always an
        ''' M_NkyShichosonDataTable here.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShichoson = CType(Me.Table, M_NkyShichosonDataTable)
        End Sub

        ''' <summary>
        ''' Each N-prefixed property reads and writes the raw stored value, DBNull included; the
        ''' property without the prefix is the typed form of the same column.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Key columns reject DBNull, so reading through NullReplace.NStr here is not wrapped in a
        ''' StrongTypingException guard as the nullable columns are.
        ''' </summary>
        Public Property JimushoID() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Integer key columns read through NullReplace.NInt; on write, the Integer is boxed into
        ''' the column.
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyShichoson.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShichoson.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShichosonID() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.ShichosonIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.ShichosonIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonID() As Integer
            Get
                Return NullReplace.NInt(Me(Me.tableM_NkyShichoson.ShichosonIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShichoson.ShichosonIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Any InvalidCastException raised while reading is rethrown as StrongTypingException, with
        ''' the original as its inner exception. Test IsEndYmdNull first where null values are
        ''' possible.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShichosonCode() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShichosonName() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonName() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShichosonNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonNameFurigana() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKozaCode() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property KozaCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShiteiCode() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiteiCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull value cannot be cast to Byte(), so the getter throws StrongTypingException on a
        ''' null column; test IsRowVersionNull first.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NullReplace.NStr(Me(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName))
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same pattern for the Date column: DBNull cannot be cast to Date, so check
        ''' IsLastUpdateTimeNull before reading.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Each IsXNull and SetXNull pair tests for DBNull or stores DBNull in one nullable column;
        ''' the key columns have no such pair because they reject DBNull.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull, after which the raw N-prefixed property returns DBNull.
        ''' </summary>
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShichoson.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShichosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName)
        End Function

        Public Sub SetShichosonCodeNull()
            Me(Me.tableM_NkyShichoson.ShichosonCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShichosonNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName)
        End Function

        Public Sub SetShichosonNameNull()
            Me(Me.tableM_NkyShichoson.ShichosonNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShichosonNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetShichosonNameFuriganaNull()
            Me(Me.tableM_NkyShichoson.ShichosonNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKozaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName)
        End Function

        Public Sub SetKozaCodeNull()
            Me(Me.tableM_NkyShichoson.KozaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShiteiCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName)
        End Function

        Public Sub SetShiteiCodeNull()
            Me(Me.tableM_NkyShichoson.ShiteiCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Use before reading RowVersion, which throws on DBNull rather than returning Nothing.
        ''' </summary>
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShichoson.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShichoson.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShichoson.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyShichosonRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set once by the constructor and exposed read-only, so handlers cannot replace the row or
        ''' the action.
        ''' </summary>
        Private eventRow As M_NkyShichosonRow
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The table's OnRow overrides create one instance per event, passing the row cast to the
        ''' typed class and the DataRowAction unchanged.
        ''' </summary>
        Public Sub New(ByVal changedRow As M_NkyShichosonRow, ByVal rowAction As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = changedRow
            Me.eventAction = rowAction
        End Sub

        Public ReadOnly Property Row() As M_NkyShichosonRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class

' Holds one in-memory table of 18 columns, keyed on seven of them, inside a DataSet subclass with
' typed rows and row events, and supports binary and XML round-trips. The outer dataset creates
' the table in InitClass and caches it in a field. InitVars must re-read that field, and each
' table's column fields, whenever tables are rebuilt: after deserialization, after
' ReadXmlSerializable, after Clone, and when a table is removed. The row class reads and writes
' each column through the cached table's column objects, so it depends on that binding being
' current. Change events flow from the DataTable overrides into typed events that carry the typed
' row.
Imports System.Xml
Imports System.Xml.Schema
Imports System.Runtime.Serialization
Imports System.ComponentModel
Imports System.IO

''' <summary>
''' Typed DataSet wrapping the single M_NkyKyuyoKeisanUchiwake table; the public property and the
''' row class both rely on the cached table field staying in step with the Tables collection.
''' </summary>
<Serializable(), _
 DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 ToolboxItem(True)> _
Public Class NkyKyuyoKeisanUchiwakeData
    Inherits DataSet
    ''' <summary>
    ''' Becomes the DataSetName in InitClass, which also names the root element when the dataset is
    ''' written as XML.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyKyuyoKeisanUchiwakeData"

    ''' <summary>
    ''' Cached reference to the typed table, set by InitClass or InitVars; it is Nothing when the
    ''' Tables collection has no table of that name.
    ''' </summary>
    Private tableM_NkyKyuyoKeisanUchiwake As M_NkyKyuyoKeisanUchiwakeDataTable

    ''' <summary>
    ''' Builds the schema first, then subscribes to the collection events, so adding the table in
    ''' InitClass does not go through SchemaChanged.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
        ' One handler serves both Tables and Relations, and it only reacts to removals.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization constructor. It rebuilds the schema from the serialized XmlSchema entry when
    ''' one is present and otherwise falls back to the default schema, then loads the data with
    ''' GetSerializationData.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' The stored schema is a string; when it is missing, the constructor takes the InitClass
        ' path below.
        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(System.String)))
        ' A present schema means the column layout comes from the stream and not from InitClass.
        ' That keeps the schema the sender actually had.
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet
            Dim schemaReader As XmlTextReader = New XmlTextReader(New StringReader(strSchema))
            ' DTD processing is refused and no resolver is set, so reading the schema string never
            ' fetches external content.
            schemaReader.DtdProcessing = DtdProcessing.Prohibit
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            ' The typed table is built from the loaded table only when that name exists; the typed
            ' constructor copies table-level settings but no columns.
            If (Not (ds.Tables("M_NkyKyuyoKeisanUchiwake")) Is Nothing) Then
                Me.Tables.Add(New M_NkyKyuyoKeisanUchiwakeDataTable(ds.Tables("M_NkyKyuyoKeisanUchiwake")))
            End If
            ' These dataset-level settings are copied from the loaded schema before the Merge, so
            ' the merge runs under the sender's case and locale rules.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add brings the columns and constraints from the plain
            ' dataset into the typed table, which has none of its own at this point. The False
            ' argument keeps existing changes rather than preserving them over incoming ones.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Binds the table field and the column fields to the objects the Merge just created.
            ' Without this step the row properties would dereference Nothing column fields.
            Me.InitVars()
        Else
            ' Without a serialized schema the default 18-column layout is built, and the data that
            ' follows is read into it.
            Me.InitClass()
        End If
        ' Loads row data only after the schema exists, so values land in the right columns.
        Me.GetSerializationData(info, context)
        ' Subscribed last so that the table additions made during deserialization do not run
        ' SchemaChanged.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Exposes the cached table; hidden from the property browser, while designer serialization
    ''' walks its contents.
    ''' </summary>
    <Browsable(False), _
     DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKyuyoKeisanUchiwake() As M_NkyKyuyoKeisanUchiwakeDataTable
        Get
            Return Me.tableM_NkyKyuyoKeisanUchiwake
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema without data; InitVars then points the clone's own table
    ''' field at the table in the clone's collection, so it does not share this instance's field
    ''' value.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As NkyKyuyoKeisanUchiwakeData = CType(MyBase.Clone(), NkyKyuyoKeisanUchiwakeData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the designer from persisting the Tables collection, since the class
    ''' itself recreates its tables.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same as ShouldSerializeTables, for Relations; this dataset defines none.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reads an XML payload by clearing this dataset, loading into a plain DataSet, and copying the
    ''' result in. It follows the same steps as the deserialization constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        ' Reset drops the existing tables, so the table added in InitClass does not clash with the
        ' one rebuilt below. Removing the table also fires SchemaChanged, which clears the cached
        ' field until InitVars runs.
        Me.Reset()
        Dim ds As DataSet = New DataSet
        ' ReadXml on a plain DataSet takes the schema from inline XSD, or infers one, and then
        ' loads the rows.
        ds.ReadXml(reader)
        ' If the payload has no table of this name, none is added, and InitVars later leaves the
        ' table field as Nothing.
        If (Not (ds.Tables("M_NkyKyuyoKeisanUchiwake")) Is Nothing) Then
            Me.Tables.Add(New M_NkyKyuyoKeisanUchiwakeDataTable(ds.Tables("M_NkyKyuyoKeisanUchiwake")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        ' Brings the columns, constraints and rows into the typed table created above;
        ' MissingSchemaAction.Add adds any columns the typed table lacks.
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Rebinds the cached fields after the rebuild; the row accessors would fail without this.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Produces this dataset's schema as an XmlSchema object by writing it to memory and parsing it
    ''' back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        Dim stream As MemoryStream = New MemoryStream
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' The writer leaves the stream positioned at its end; rewinding to 0 lets XmlSchema.Read
        ' see the whole document instead of nothing.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Re-reads the table field from the Tables collection by name and then lets the table rebind
    ''' its column fields. Call it after any step that replaces the table objects.
    ''' </summary>
    Friend Sub InitVars()
        ' The lookup returns Nothing when the table is absent, and the cast keeps Nothing, so the
        ' field becomes Nothing, not a stale reference.
        Me.tableM_NkyKyuyoKeisanUchiwake = CType(Me.Tables("M_NkyKyuyoKeisanUchiwake"), M_NkyKyuyoKeisanUchiwakeDataTable)
        ' Guarded because the table may be missing, for example after a Reset with no matching
        ' table in the payload.
        If (Not (Me.tableM_NkyKyuyoKeisanUchiwake) Is Nothing) Then
            Me.tableM_NkyKyuyoKeisanUchiwake.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Default schema: names and settings for the dataset, then the one typed table, whose own
    ''' constructor builds the columns and key.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        ' A fixed culture, so culture-sensitive string comparisons and sorts come out the same
        ' whatever the machine's culture.
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        ' Case-insensitive comparison carries into the table's unique key. For example, JimushoID
        ' values "A01" and "a01" with the other six key values equal count as duplicates, and the
        ' second Add fails.
        Me.CaseSensitive = False
        ' With constraints on, a duplicate key or a null key column raises an exception at the
        ' moment the row is added or changed.
        Me.EnforceConstraints = True
        Me.tableM_NkyKyuyoKeisanUchiwake = New M_NkyKyuyoKeisanUchiwakeDataTable
        Me.Tables.Add(Me.tableM_NkyKyuyoKeisanUchiwake)
    End Sub

    ''' <summary>
    ''' Keeps the designer from persisting the table property separately from the dataset.
    ''' </summary>
    Private Function ShouldSerializeM_NkyKyuyoKeisanUchiwake() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Refreshes the cached fields only when a table or relation is removed, so the table field
    ''' never keeps pointing at a table that has left the collection. Additions need no refresh,
    ''' because the paths that add tables call InitVars themselves.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)
        If (e.Action = CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

#Region "M_NkyKyuyoKeisanUchiwakeDataTable"
    ''' <summary>
    ''' Typed DataTable holding the 18 columns. It caches each DataColumn in a field, which
    ''' InitClass sets when it builds the columns and InitVars rebinds by name after a clone or
    ''' merge.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoKeisanUchiwakeDataTable
        Inherits DataTable
        Implements IEnumerable

        ''' <summary>
        ''' The seven fields from here through columnStartYmd hold the key columns; the rest are
        ''' nullable.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnKoyouKbnID As DataColumn
        Private columnKoumokuKbn As DataColumn
        Private columnKoumokuID As DataColumn
        Private columnKeisanShikiID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnUchiwakeName As DataColumn
        Private columnParameterEnzanshiKbn As DataColumn
        Private columnParameterKbn As DataColumn
        Private columnParameterKoteichi As DataColumn
        Private columnParameterKoumokuKbn As DataColumn
        Private columnParameterKoumokuID As DataColumn
        Private columnShikyuHasuShori As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' Parameterless form used by the dataset's InitClass and by CreateInstance; it builds the
        ''' full column set.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyKyuyoKeisanUchiwake")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from a table read out of a schema or XML, but no columns.
        ''' The caller must Merge the data afterwards and then call InitVars.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' These settings are copied only when the source table overrides its dataset's value.
            ' Otherwise the typed table keeps inheriting them from whatever dataset it joins. The
            ' source table must belong to a DataSet, since table.DataSet is dereferenced here.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix, MinimumCapacity and DisplayExpression have no dataset-level default, so they
            ' are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Row count, including rows marked Deleted but not yet accepted, since it is Rows.Count.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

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

        Friend ReadOnly Property KeisanShikiIDColumn() As DataColumn
            Get
                Return Me.columnKeisanShikiID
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

        Friend ReadOnly Property UchiwakeNameColumn() As DataColumn
            Get
                Return Me.columnUchiwakeName
            End Get
        End Property

        Friend ReadOnly Property ParameterEnzanshiKbnColumn() As DataColumn
            Get
                Return Me.columnParameterEnzanshiKbn
            End Get
        End Property

        Friend ReadOnly Property ParameterKbnColumn() As DataColumn
            Get
                Return Me.columnParameterKbn
            End Get
        End Property

        Friend ReadOnly Property ParameterKoteichiColumn() As DataColumn
            Get
                Return Me.columnParameterKoteichi
            End Get
        End Property

        Friend ReadOnly Property ParameterKoumokuKbnColumn() As DataColumn
            Get
                Return Me.columnParameterKoumokuKbn
            End Get
        End Property

        Friend ReadOnly Property ParameterKoumokuIDColumn() As DataColumn
            Get
                Return Me.columnParameterKoumokuID
            End Get
        End Property

        Friend ReadOnly Property ShikyuHasuShoriColumn() As DataColumn
            Get
                Return Me.columnShikyuHasuShori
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
        ''' Positional access that casts to the typed row; an index outside 0 to Count-1 throws from
        ''' the Rows collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoKeisanUchiwakeRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoKeisanUchiwakeRow)
            End Get
        End Property

        ''' <summary>
        ''' The four events below repeat the base DataTable row events with typed arguments; the
        ''' On... overrides raise them.
        ''' </summary>
        Public Event M_NkyKyuyoKeisanUchiwakeRowChanged As M_NkyKyuyoKeisanUchiwakeRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanUchiwakeRowChanging As M_NkyKyuyoKeisanUchiwakeRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanUchiwakeRowDeleted As M_NkyKyuyoKeisanUchiwakeRowChangeEventHandler

        Public Event M_NkyKyuyoKeisanUchiwakeRowDeleting As M_NkyKyuyoKeisanUchiwakeRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created earlier by NewM_NkyKyuyoKeisanUchiwakeRow; key and constraint checks
        ''' happen at this point.
        ''' </summary>
        Public Overloads Sub AddM_NkyKyuyoKeisanUchiwakeRow(ByVal row As M_NkyKyuyoKeisanUchiwakeRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. The arguments follow the column order set in
        ''' InitClass.
        ''' </summary>
        Public Overloads Function AddM_NkyKyuyoKeisanUchiwakeRow( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal KoyouKbnID As Integer, _
                    ByVal KoumokuKbn As String, _
                    ByVal KoumokuID As Integer, _
                    ByVal KeisanShikiID As Integer, _
                    ByVal StartYmd As String, _
                    ByVal EndYmd As String, _
                    ByVal UchiwakeName As String, _
                    ByVal ParameterEnzanshiKbn As String, _
                    ByVal ParameterKbn As String, _
                    ByVal ParameterKoteichi As Decimal, _
                    ByVal ParameterKoumokuKbn As String, _
                    ByVal ParameterKoumokuID As Integer, _
                    ByVal ShikyuHasuShori As String, _
                    ByVal RowVersion() As Byte, _
                    ByVal LastUpdateUserID As String, _
                    ByVal LastUpdateTime As Date) As M_NkyKyuyoKeisanUchiwakeRow
            ' NewRow goes through NewRowFromBuilder, so the cast to the typed row always succeeds.
            Dim rowM_NkyKyuyoKeisanUchiwakeRow As M_NkyKyuyoKeisanUchiwakeRow = CType(Me.NewRow, M_NkyKyuyoKeisanUchiwakeRow)
            ' ItemArray fills columns by position. Reordering the columns in InitClass without
            ' changing this array would put values into the wrong columns or fail type conversion,
            ' for example a date string landing in an Int32 column.
            rowM_NkyKyuyoKeisanUchiwakeRow.ItemArray = New Object() {JimushoID, NaibuID, KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID, StartYmd, EndYmd, UchiwakeName, ParameterEnzanshiKbn, ParameterKbn, ParameterKoteichi, ParameterKoumokuKbn, ParameterKoumokuID, ShikyuHasuShori, RowVersion, LastUpdateUserID, LastUpdateTime}
            ' Adding enforces the seven-column unique key and the non-null key columns. A
            ' duplicate key or a null in a key argument throws, and then the row is not added.
            Me.Rows.Add(rowM_NkyKyuyoKeisanUchiwakeRow)
            Return rowM_NkyKyuyoKeisanUchiwakeRow
        End Function

        ''' <summary>
        ''' Primary-key lookup; the seven values must be passed in key order, and the result is
        ''' Nothing when no row matches. For example, Find("A01", 1, 2, "K", 3, 4, "20240101")
        ''' matches only a row whose seven key values equal these, with string parts compared
        ''' without regard to case.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKoyouKbnIDKoumokuKbnKoumokuIDKeisanShikiIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoyouKbnID As Integer, ByVal KoumokuKbn As String, ByVal KoumokuID As Integer, ByVal KeisanShikiID As Integer, ByVal StartYmd As String) As M_NkyKyuyoKeisanUchiwakeRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoyouKbnID, KoumokuKbn, KoumokuID, KeisanShikiID, StartYmd}), M_NkyKyuyoKeisanUchiwakeRow)
        End Function

        ''' <summary>
        ''' Lets For Each walk the rows directly on the table; each item is a DataRow to be cast to
        ''' the typed row.
        ''' </summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone builds the new instance through CreateInstance and copies the columns.
        ''' InitVars then binds the clone's fields to its own copied columns instead of leaving them
        ''' Nothing.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As M_NkyKyuyoKeisanUchiwakeDataTable = CType(MyBase.Clone(), M_NkyKyuyoKeisanUchiwakeDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Needed so that Clone, Copy and similar base operations produce this typed table rather
        ''' than a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKyuyoKeisanUchiwakeDataTable()
        End Function

        ''' <summary>
        ''' Rebinds each field to the column of the same name. A column missing from the current
        ''' schema leaves its field Nothing, and row properties for that column will then fail.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = Me.Columns("JimushoID")
            Me.columnNaibuID = Me.Columns("NaibuID")
            Me.columnKoyouKbnID = Me.Columns("KoyouKbnID")
            Me.columnKoumokuKbn = Me.Columns("KoumokuKbn")
            Me.columnKoumokuID = Me.Columns("KoumokuID")
            Me.columnKeisanShikiID = Me.Columns("KeisanShikiID")
            Me.columnStartYmd = Me.Columns("StartYmd")
            Me.columnEndYmd = Me.Columns("EndYmd")
            Me.columnUchiwakeName = Me.Columns("UchiwakeName")
            Me.columnParameterEnzanshiKbn = Me.Columns("ParameterEnzanshiKbn")
            Me.columnParameterKbn = Me.Columns("ParameterKbn")
            Me.columnParameterKoteichi = Me.Columns("ParameterKoteichi")
            Me.columnParameterKoumokuKbn = Me.Columns("ParameterKoumokuKbn")
            Me.columnParameterKoumokuID = Me.Columns("ParameterKoumokuID")
            Me.columnShikyuHasuShori = Me.Columns("ShikyuHasuShori")
            Me.columnRowVersion = Me.Columns("RowVersion")
            Me.columnLastUpdateUserID = Me.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = Me.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' Builds the default schema: 18 columns in a fixed order that also fixes ItemArray order,
        ''' then the key.
        ''' </summary>
        Private Sub InitClass()
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New DataColumn("KoyouKbnID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoumokuKbn = New DataColumn("KoumokuKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKoumokuKbn)
            Me.columnKoumokuID = New DataColumn("KoumokuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKoumokuID)
            Me.columnKeisanShikiID = New DataColumn("KeisanShikiID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnKeisanShikiID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEndYmd)
            Me.columnUchiwakeName = New DataColumn("UchiwakeName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUchiwakeName)
            Me.columnParameterEnzanshiKbn = New DataColumn("ParameterEnzanshiKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnParameterEnzanshiKbn)
            Me.columnParameterKbn = New DataColumn("ParameterKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnParameterKbn)
            Me.columnParameterKoteichi = New DataColumn("ParameterKoteichi", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnParameterKoteichi)
            Me.columnParameterKoumokuKbn = New DataColumn("ParameterKoumokuKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnParameterKoumokuKbn)
            Me.columnParameterKoumokuID = New DataColumn("ParameterKoumokuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnParameterKoumokuID)
            Me.columnShikyuHasuShori = New DataColumn("ShikyuHasuShori", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShikyuHasuShori)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateTime)
            ' The final True makes this seven-column unique constraint the primary key, which
            ' Rows.Find needs. The columns must be added before this line.
            Me.Constraints.Add(New UniqueConstraint("NkyKyuyoKeisanUchiwakeDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKoyouKbnID, Me.columnKoumokuKbn, Me.columnKoumokuID, Me.columnKeisanShikiID, Me.columnStartYmd}, True))
            ' Only the seven key columns reject DBNull; the other eleven accept it, which is why
            ' they have Is...Null and Set...Null helpers.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKoyouKbnID.AllowDBNull = False
            Me.columnKoumokuKbn.AllowDBNull = False
            Me.columnKoumokuID.AllowDBNull = False
            Me.columnKeisanShikiID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached typed row with default values; it joins the table only after
        ''' AddM_NkyKyuyoKeisanUchiwakeRow or Rows.Add.
        ''' </summary>
        Public Function NewM_NkyKyuyoKeisanUchiwakeRow() As M_NkyKyuyoKeisanUchiwakeRow
            Return CType(Me.NewRow, M_NkyKyuyoKeisanUchiwakeRow)
        End Function

        ''' <summary>
        ''' Every row this table creates is built here, which lets the typed casts elsewhere work.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKyuyoKeisanUchiwakeRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table which row type it holds.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKyuyoKeisanUchiwakeRow)
        End Function

        ''' <summary>
        ''' The base handlers run first; the typed event is raised afterwards, and only when it has
        ''' subscribers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The hidden ...Event field is the delegate behind the event; checking it skips
            ' building event arguments when no one listens.
            If (Not (Me.M_NkyKyuyoKeisanUchiwakeRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyKyuyoKeisanUchiwakeRowChanged(Me, New M_NkyKyuyoKeisanUchiwakeRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanUchiwakeRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a change commits, so a handler that throws can stop the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyKyuyoKeisanUchiwakeRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyKyuyoKeisanUchiwakeRowChanging(Me, New M_NkyKyuyoKeisanUchiwakeRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanUchiwakeRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyKyuyoKeisanUchiwakeRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyKyuyoKeisanUchiwakeRowDeleted(Me, New M_NkyKyuyoKeisanUchiwakeRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanUchiwakeRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Raised before a delete; the row is still readable at this point.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyKyuyoKeisanUchiwakeRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyKyuyoKeisanUchiwakeRowDeleting(Me, New M_NkyKyuyoKeisanUchiwakeRowChangeEvent(CType(e.Row, M_NkyKyuyoKeisanUchiwakeRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted, so it leaves no pending delete
        ''' to send to a data source.
        ''' </summary>
        Public Sub RemoveM_NkyKyuyoKeisanUchiwakeRow(ByVal row As M_NkyKyuyoKeisanUchiwakeRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

#End Region

#Region "M_NkyKyuyoKeisanUchiwakeRow"

    ''' <summary>
    ''' Typed row. Each column has two accessors: an N-prefixed one that reads and writes the raw
    ''' Object, including DBNull, and a typed one that passes the value through the
    ''' Framework.Library.NullReplace helpers or a direct cast.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoKeisanUchiwakeRow
        Inherits DataRow

        ''' <summary>
        ''' The owning typed table, captured at construction; all accessors reach the columns
        ''' through it.
        ''' </summary>
        Private tableM_NkyKyuyoKeisanUchiwake As M_NkyKyuyoKeisanUchiwakeDataTable

        ''' <summary>
        ''' Called only through NewRowFromBuilder, so Me.Table is always the typed table and the
        ''' cast holds.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoKeisanUchiwake = CType(Me.Table, M_NkyKyuyoKeisanUchiwakeDataTable)
        End Sub

        ''' <summary>
        ''' Raw access: returns DBNull unchanged and accepts DBNull or any value the column type can
        ''' take.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed accessor for a key column; the getter has no StrongTypingException wrap, unlike
        ''' the nullable columns.
        ''' </summary>
        Public Property JimushoID() As String
            Get
                ' Each access looks the column up by its ColumnName string. The value goes through
                ' NullReplace.NStr before it is returned.
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Raw Object access to NaibuID; use it to tell a stored DBNull apart from a value.
        ''' </summary>
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts through NullReplace.NInt; the setter boxes the Integer into the
        ''' Int32 column.
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanUchiwake.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuKbn() As String
            Get
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KoumokuID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NKeisanShikiID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.KeisanShikiIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KeisanShikiIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property KeisanShikiID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanUchiwake.KeisanShikiIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.KeisanShikiIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Typed accessor for a nullable column; call IsEndYmdNull first when DBNull and a
        ''' converted value must be told apart.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                ' An InvalidCastException raised while converting is rethrown as
                ' StrongTypingException with the original kept as the inner exception. Every typed
                ' getter for the nullable columns does the same.
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName))
                Catch e As InvalidCastException
                    ' Callers catching StrongTypingException see this message; the cause is in
                    ' InnerException.
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NUchiwakeName() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName) = Value
            End Set
        End Property

        Public Property UchiwakeName() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NParameterEnzanshiKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property ParameterEnzanshiKbn() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NParameterKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property ParameterKbn() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NParameterKoteichi() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Decimal accessor using NullReplace.NDec; the setter stores the Decimal as is.
        ''' </summary>
        Public Property ParameterKoteichi() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NParameterKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property ParameterKoumokuKbn() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NParameterKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property ParameterKoumokuID() As Integer
            Get
                Try
                    Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NShikyuHasuShori() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName) = Value
            End Set
        End Property

        Public Property ShikyuHasuShori() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' No NullReplace helper here. A DBNull value makes the direct cast to Byte() throw
        ''' InvalidCastException, which becomes StrongTypingException, so check IsRowVersionNull
        ''' first.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' Returns the array object held in the row, not a copy.
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' A DBNull value cannot convert to Date, so reading an empty LastUpdateTime throws
        ''' StrongTypingException; use IsLastUpdateTimeNull or NLastUpdateTime to avoid that.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' VB's CType conversion to Date applies to the stored DateTime.
                    Return CType(Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' True when the column holds DBNull in the current row version.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull, which the typed setters cannot do; the same pattern covers each of the
        ''' eleven nullable columns.
        ''' </summary>
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsUchiwakeNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName)
        End Function

        Public Sub SetUchiwakeNameNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.UchiwakeNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsParameterEnzanshiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterEnzanshiKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterEnzanshiKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsParameterKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsParameterKoteichiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName)
        End Function

        Public Sub SetParameterKoteichiNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoteichiColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuKbnNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsParameterKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetParameterKoumokuIDNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ParameterKoumokuIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsShikyuHasuShoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName)
        End Function

        Public Sub SetShikyuHasuShoriNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.ShikyuHasuShoriColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoKeisanUchiwake.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

#End Region

    ''' <summary>
    ''' Event arguments carrying the typed row and the DataRowAction from the base event.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKyuyoKeisanUchiwakeRowChangeEvent
        Inherits EventArgs

        Private eventRow As M_NkyKyuyoKeisanUchiwakeRow
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Holds references only; the row is the live table row, not a snapshot.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyKyuyoKeisanUchiwakeRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoKeisanUchiwakeRow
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
    ''' Handler signature shared by all four typed row events.
    ''' </summary>
    Public Delegate Sub M_NkyKyuyoKeisanUchiwakeRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoKeisanUchiwakeRowChangeEvent)

End Class

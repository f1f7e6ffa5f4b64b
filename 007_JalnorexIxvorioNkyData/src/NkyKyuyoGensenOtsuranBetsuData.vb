' A strongly typed ADO.NET DataSet that holds one table, M_NkyKyuyoGensenOtsuranBetsu, with ten
' columns and a composite primary key on JimushoID, GyoID and StartYmd. The outer class owns the
' table, the nested table class builds and caches the columns, and the nested row class reads and
' writes each field by column name through that table. Every path that can replace the table
' (deserialization, XML reading, cloning, removal from Tables) ends in InitVars, which rebinds the
' cached table and column fields by name. When the table is rebuilt from a schema, Merge must add
' the columns before InitVars runs, or the cached column fields stay Nothing.
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema

''' <summary>
''' Serializable together with the protected SerializationInfo constructor below, so a serialized
''' instance is rebuilt as this typed class rather than as a plain DataSet.
''' </summary>
<Serializable(),  _
    System.ComponentModel.ToolboxItem(True),  _
    System.ComponentModel.DesignerCategory("code"),  _
    System.Diagnostics.DebuggerStepThrough()> _
Public Class NkyKyuyoGensenOtsuranBetsuData
    Inherits DataSet

    '"TypeDataSetID"に"Type Name Of DataSet"(DataSet名)を
    'Friend ReadOnly Propertyで返すプロパティを自動生成しない設定にしている場合、
    'もしくは、"TypeDataSetID"が複数ある場合
    ' このコンスタントによって文字列を直接記述し回避してください
    Public Const TypeDataSetId As String = "NkyKyuyoGensenOtsuranBetsuData"

    ''' <summary>
    ''' Cached reference to the typed table. InitClass and InitVars set it. It becomes Nothing if
    ''' the table is removed or if a deserialized schema has no table of that name.
    ''' </summary>
    Private tableM_NkyKyuyoGensenOtsuranBetsu As M_NkyKyuyoGensenOtsuranBetsuDataTable

    ''' <summary>
    ''' InitClass runs before the handlers are attached, so adding the table during construction
    ''' never reaches SchemaChanged.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
        ' One delegate is shared by both collections. SchemaChanged only reacts to removals, so
        ' the cached table field is refreshed whenever a table or relation is taken away.
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization path. When an "XmlSchema" entry exists, the schema is loaded into a scratch
    ''' DataSet, the typed table wrapper is added, and Merge copies the columns and constraints into
    ''' it. Without that entry the default schema from InitClass is used. In both cases
    ''' GetSerializationData then loads the row data into the schema built here.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        MyBase.New()
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        If Not strSchema Is Nothing Then
            Dim ds As DataSet = New DataSet()
            Dim schemaReader As XmlTextReader = New XmlTextReader(New StringReader(strSchema))
            ' With DTDs prohibited and no resolver, reading the schema string cannot load a DTD or
            ' any external resource.
            schemaReader.DtdProcessing = DtdProcessing.Prohibit
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            If Not (ds.Tables("M_NkyKyuyoGensenOtsuranBetsu")) Is Nothing Then
                ' The wrapper constructor copies only table-level settings and no columns, so at
                ' this point the typed table is still empty of columns.
                Tables.Add(New M_NkyKyuyoGensenOtsuranBetsuDataTable(ds.Tables("M_NkyKyuyoGensenOtsuranBetsu")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            ' The DataSet-level settings are copied before Merge so that the merged schema and the
            ' constraint enforcement match the source.
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with preserveChanges False and MissingSchemaAction.Add adds the source columns
            ' and constraints to the same-named typed table that already sits in Tables, and this
            ' is what gives that table its columns.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' This has to follow Merge. Before it, the columns that the cached fields look up by
            ' name do not exist yet.
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        ' This reads the serialized row data into the schema that was set up above, so it must
        ' come after both branches.
        Me.GetSerializationData(info, context)
        Dim SchemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Tables.CollectionChanged, SchemaChangedHandler
        AddHandler Relations.CollectionChanged, SchemaChangedHandler
    End Sub

    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKyuyoGensenOtsuranBetsu() As M_NkyKyuyoGensenOtsuranBetsuDataTable
        Get
            ' Can return Nothing, for example after the table was removed from Tables or when a
            ' deserialized schema did not contain it.
            Return Me.tableM_NkyKyuyoGensenOtsuranBetsu
        End Get
    End Property

    ''' <summary>
    ''' The clone is built by the base class, so its cached field has to be rebound by name to the
    ''' table that the clone actually holds. Otherwise the typed property would not point at the
    ''' clone's own table.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As NkyKyuyoGensenOtsuranBetsuData = CType(MyBase.Clone, NkyKyuyoGensenOtsuranBetsuData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Follows the ShouldSerialize convention: returning False keeps the Tables collection from
    ''' being persisted member by member. The schema carries the table instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' Same convention for Relations. This DataSet defines no relations of its own.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' XML-reading path. Reset clears the current contents first, then the XML is read into a
    ''' scratch DataSet and carried over through the same wrap, copy settings, Merge and InitVars
    ''' sequence as the deserialization constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ds.ReadXml(reader)
        ' If the XML has no table of this name, no typed table is added. Merge may then bring the
        ' table in as a plain DataTable, and the CType in InitVars would throw
        ' InvalidCastException.
        If Not (ds.Tables("M_NkyKyuyoGensenOtsuranBetsu")) Is Nothing Then
            Me.Tables.Add(New M_NkyKyuyoGensenOtsuranBetsuDataTable(ds.Tables("M_NkyKyuyoGensenOtsuranBetsu")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Produces the XmlSchema object by writing this DataSet's schema into memory and parsing it
    ''' back.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinding is required. After the write the stream sits at its end, and reading from
        ' there would find no schema text.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Looks the table up by name. If it is absent the field becomes Nothing and the column
    ''' rebinding is skipped. If a table of that name exists but is not the typed class, the CType
    ''' throws InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_NkyKyuyoGensenOtsuranBetsu = CType(Me.Tables("M_NkyKyuyoGensenOtsuranBetsu"), M_NkyKyuyoGensenOtsuranBetsuDataTable)
        If Not (Me.tableM_NkyKyuyoGensenOtsuranBetsu) Is Nothing Then
            Me.tableM_NkyKyuyoGensenOtsuranBetsu.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Default schema for a new instance: the DataSet name comes from the TypeDataSetId constant,
    ''' the locale is en-US, comparisons are case-insensitive and constraints are enforced. The
    ''' table constructor called here builds all ten columns.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableM_NkyKyuyoGensenOtsuranBetsu = New M_NkyKyuyoGensenOtsuranBetsuDataTable()
        Me.Tables.Add(Me.tableM_NkyKyuyoGensenOtsuranBetsu)
    End Sub

    ''' <summary>
    ''' Designer convention hook for the typed table property. Returning False keeps the property
    ''' from being persisted on its own.
    ''' </summary>
    Private Function ShouldSerializeM_NkyKyuyoGensenOtsuranBetsu() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only Remove actions trigger a rebind. For example, Tables.Remove on the typed table leaves
    ''' the cached field Nothing after InitVars. An Add does not refresh the field.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Signature shared by all four typed row events of the table class.
    ''' </summary>
    Public Delegate Sub M_NkyKyuyoGensenOtsuranBetsuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent)

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenOtsuranBetsuDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached columns. InitClass creates them for a new table, and InitVars rebinds them by
        ''' name after a clone or merge. Until then they are Nothing.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnGyoID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnShahoKojoKagen As DataColumn
        Private columnShahoKojoJyogen As DataColumn
        Private columnGensen As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' Constructor for a fresh table: it uses the fixed table name and builds the full column
        ''' set and primary key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyKyuyoGensenOtsuranBetsu")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Wrapper constructor used while rebuilding from a schema. It copies table-level settings
        ''' only, and the caller must Merge the columns in and then call InitVars. It reads
        ''' table.DataSet, so the source table has to belong to a DataSet or a
        ''' NullReferenceException follows.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            ' Case sensitivity, locale and namespace are copied only where the table differs from
            ' its DataSet. Otherwise the typed table keeps inheriting them from whichever DataSet
            ' it joins.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their culture name string, not by reference.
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

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Counts every row in the collection, including rows that are marked deleted but
                ' not yet accepted.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' These accessors are Friend so the row class can reach the column names. Each one returns
        ''' Nothing until InitClass or InitVars has bound its field.
        ''' </summary>
        Friend ReadOnly Property JimushoIDColumn() As DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Friend ReadOnly Property GyoIDColumn() As DataColumn
            Get
                Return Me.columnGyoID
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

        Friend ReadOnly Property ShahoKojoKagenColumn() As DataColumn
            Get
                Return Me.columnShahoKojoKagen
            End Get
        End Property

        Friend ReadOnly Property ShahoKojoJyogenColumn() As DataColumn
            Get
                Return Me.columnShahoKojoJyogen
            End Get
        End Property

        Friend ReadOnly Property GensenColumn() As DataColumn
            Get
                Return Me.columnGensen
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
        ''' The index goes to Rows, so an out-of-range value throws there. The cast succeeds because
        ''' NewRowFromBuilder makes every row of this table the typed class.
        ''' </summary>
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyKyuyoGensenOtsuranBetsuRow
            Get
                Return CType(Me.Rows(index), M_NkyKyuyoGensenOtsuranBetsuRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised from the OnRow overrides below, after the base
        ''' DataTable events for the same change.
        ''' </summary>
        Public Event M_NkyKyuyoGensenOtsuranBetsuRowChanged As M_NkyKyuyoGensenOtsuranBetsuRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranBetsuRowChanging As M_NkyKyuyoGensenOtsuranBetsuRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranBetsuRowDeleted As M_NkyKyuyoGensenOtsuranBetsuRowChangeEventHandler

        Public Event M_NkyKyuyoGensenOtsuranBetsuRowDeleting As M_NkyKyuyoGensenOtsuranBetsuRowChangeEventHandler

        ''' <summary>
        ''' The row should come from NewM_NkyKyuyoGensenOtsuranBetsuRow on this same table. Adding a
        ''' row whose key already exists throws a ConstraintException while constraints are
        ''' enforced.
        ''' </summary>
        Public Overloads Sub AddM_NkyKyuyoGensenOtsuranBetsuRow(ByVal row As M_NkyKyuyoGensenOtsuranBetsuRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyKyuyoGensenOtsuranBetsuRow( _
                ByVal JimushoID As String, _
                ByVal GyoID As Integer, _
                ByVal StartYmd As String, _
                ByVal EndYmd As String, _
                ByVal ShahoKojoKagen As Decimal, _
                ByVal ShahoKojoJyogen As Decimal, _
                ByVal Gensen As Decimal, _
                ByVal RowVersion() As Byte, _
                ByVal LastUpdateUserID As String, _
                ByVal LastUpdateTime As Date) As M_NkyKyuyoGensenOtsuranBetsuRow

            ' NewRow creates a detached typed row that carries the column defaults.
            Dim rowM_NkyKyuyoGensenOtsuranBetsuRow As M_NkyKyuyoGensenOtsuranBetsuRow = CType(Me.NewRow, M_NkyKyuyoGensenOtsuranBetsuRow)
            ' The array order must match the column order from InitClass. For example, a GyoID of
            ' 3 lands in the second column. A Nothing JimushoID, GyoID or StartYmd is rejected
            ' because those columns do not allow DBNull.
            rowM_NkyKyuyoGensenOtsuranBetsuRow.ItemArray = New Object() {JimushoID, GyoID, StartYmd, EndYmd, ShahoKojoKagen, ShahoKojoJyogen, Gensen, RowVersion, LastUpdateUserID, LastUpdateTime}
            Me.Rows.Add(rowM_NkyKyuyoGensenOtsuranBetsuRow)
            Return rowM_NkyKyuyoGensenOtsuranBetsuRow
        End Function

        ''' <summary>
        ''' Uses the primary key that the unique constraint sets. The values must be given in key
        ''' order (JimushoID, GyoID, StartYmd), so Find("X", 1, "S") matches only a row with all
        ''' three equal. Nothing is returned when there is no match.
        ''' </summary>
        Public Function FindByJimushoIDGyoIDStartYmd(ByVal JimushoID As String, ByVal GyoID As Integer, ByVal StartYmd As String) As M_NkyKyuyoGensenOtsuranBetsuRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, GyoID, StartYmd}), M_NkyKyuyoGensenOtsuranBetsuRow)
        End Function

        ''' <summary>
        ''' Lets the table be used directly in For Each. Items come back as Object and include rows
        ''' marked deleted.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Same rebinding reason as the DataSet clone: the cloned table's cached columns must point
        ''' at its own columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As M_NkyKyuyoGensenOtsuranBetsuDataTable = CType(MyBase.Clone, M_NkyKyuyoGensenOtsuranBetsuDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone and Copy logic calls this so that copies are the typed class rather than
        ''' a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKyuyoGensenOtsuranBetsuDataTable
        End Function

        ''' <summary>
        ''' Rebinds each cached column by name. A name that is missing leaves its field Nothing, and
        ''' any row accessor that uses that field would then fail.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = Me.Columns("JimushoID")
            Me.columnGyoID = Me.Columns("GyoID")
            Me.columnStartYmd = Me.Columns("StartYmd")
            Me.columnEndYmd = Me.Columns("EndYmd")
            Me.columnShahoKojoKagen = Me.Columns("ShahoKojoKagen")
            Me.columnShahoKojoJyogen = Me.Columns("ShahoKojoJyogen")
            Me.columnGensen = Me.Columns("Gensen")
            Me.columnRowVersion = Me.Columns("RowVersion")
            Me.columnLastUpdateUserID = Me.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = Me.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' The order in which columns are added here fixes their positions, which the ItemArray in
        ''' AddM_NkyKyuyoGensenOtsuranBetsuRow depends on.
        ''' </summary>
        Private Sub InitClass()
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnJimushoID)
            Me.columnGyoID = New DataColumn("GyoID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGyoID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEndYmd)
            Me.columnShahoKojoKagen = New DataColumn("ShahoKojoKagen", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShahoKojoKagen)
            Me.columnShahoKojoJyogen = New DataColumn("ShahoKojoJyogen", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShahoKojoJyogen)
            Me.columnGensen = New DataColumn("Gensen", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGensen)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLastUpdateTime)
            ' The final True makes this constraint the table's PrimaryKey, which is what Rows.Find
            ' in FindByJimushoIDGyoIDStartYmd relies on. Two rows with the same three key values
            ' cannot coexist while constraints are enforced.
            Me.Constraints.Add(New UniqueConstraint("NkyKyuyoGensenOtsuranBetsuDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnGyoID, Me.columnStartYmd}, True))
            ' Only the three key columns reject DBNull. The other seven may be null, which is why
            ' they have Is...Null and Set...Null helpers.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnGyoID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
        End Sub

        ''' <summary>
        ''' Returns a detached row. It joins the table only when passed to
        ''' AddM_NkyKyuyoGensenOtsuranBetsuRow or Rows.Add.
        ''' </summary>
        Public Function NewM_NkyKyuyoGensenOtsuranBetsuRow() As M_NkyKyuyoGensenOtsuranBetsuRow
            Return CType(Me.NewRow, M_NkyKyuyoGensenOtsuranBetsuRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this, so every row of this table is created as the typed row
        ''' class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKyuyoGensenOtsuranBetsuRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKyuyoGensenOtsuranBetsuRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers are notified before the
        ''' typed event. The cast holds because every row here is typed.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranBetsuRowChanged(Me, New M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranBetsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranBetsuRowChanging(Me, New M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranBetsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranBetsuRowDeleted(Me, New M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranBetsuRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyKyuyoGensenOtsuranBetsuRowDeleting(Me, New M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent(CType(e.Row, M_NkyKyuyoGensenOtsuranBetsuRow), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it deleted, so no
        ''' pending delete remains for a later update.
        ''' </summary>
        Public Sub RemoveM_NkyKyuyoGensenOtsuranBetsuRow(ByVal row As M_NkyKyuyoGensenOtsuranBetsuRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenOtsuranBetsuRow
        Inherits DataRow

        ''' <summary>
        ''' Set once from the owning table when the row is built. All accessors get their column
        ''' names through it.
        ''' </summary>
        Private tableM_NkyKyuyoGensenOtsuranBetsu As M_NkyKyuyoGensenOtsuranBetsuDataTable

        ''' <summary>
        ''' Rows are only created through the table's NewRowFromBuilder, so the cast of Table always
        ''' succeeds.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyKyuyoGensenOtsuranBetsu = CType(Me.Table, M_NkyKyuyoGensenOtsuranBetsuDataTable)
        End Sub

        ''' <summary>
        ''' The N-prefixed properties pass raw values through unchanged, DBNull included, and accept
        ''' DBNull when writing. They are the way to read or clear a null without the typed getters.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        ''' <summary>
        ''' The typed getter converts the stored value with NStr. JimushoID cannot hold DBNull, so
        ''' the stored value is always a string once the row is in the table.
        ''' </summary>
        Public Property JimushoID() As String
            Get
                Return NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NGyoID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GyoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GyoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property GyoID() As Integer
            Get
                Return NInt(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GyoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GyoIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.StartYmdColumn.ColumnName) = Value
            End Set
        End Property
        Public Property StartYmd() As String
            Get
                Return NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.StartYmdColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName) = Value
            End Set
        End Property
        ''' <summary>
        ''' EndYmd may be null. An InvalidCastException from the conversion is rethrown as a
        ''' StrongTypingException with the message above, so check IsEndYmdNull before reading where
        ''' DBNull is possible.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Try
                    Return NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NShahoKojoKagen() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName) = Value
            End Set
        End Property
        ''' <summary>
        ''' The decimal getters follow the same pattern: NDec converts the stored value, and any
        ''' InvalidCastException becomes a StrongTypingException.
        ''' </summary>
        Public Property ShahoKojoKagen() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NShahoKojoJyogen() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName) = Value
            End Set
        End Property
        Public Property ShahoKojoJyogen() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NGensen() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName) = Value
            End Set
        End Property
        Public Property Gensen() As Decimal
            Get
                Try
                    Return NDec(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        ''' <summary>
        ''' CType on DBNull to Byte() throws InvalidCastException, so reading a null RowVersion
        ''' always ends in a StrongTypingException. Use IsRowVersionNull or NRowVersion instead.
        ''' </summary>
        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName), Byte())
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NStr(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' CType of DBNull to Date throws InvalidCastException, so a null
                    ' LastUpdateTime always surfaces as a StrongTypingException here.
                    Return CType(Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        ''' <summary>
        ''' Checks for DBNull through the column name, without converting the value. This is the
        ''' guard to use before the typed EndYmd getter.
        ''' </summary>
        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull directly. The typed String setter is not used because it takes a String
        ''' value rather than DBNull.
        ''' </summary>
        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' The same check-and-clear pair exists for each of the seven nullable columns. Those pairs
        ''' are the only typed way to test for or store a null.
        ''' </summary>
        Public Function IsShahoKojoKagenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName)
        End Function

        Public Sub SetShahoKojoKagenNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoKagenColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsShahoKojoJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName)
        End Function

        Public Sub SetShahoKojoJyogenNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.ShahoKojoJyogenColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsGensenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName)
        End Function

        Public Sub SetGensenNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.GensenColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' RowVersion has no conversion helper in its getter, so this check is the only way to
        ''' avoid the exception before reading it.
        ''' </summary>
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKyuyoGensenOtsuranBetsu.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <DebuggerStepThrough()> _
    Public Class M_NkyKyuyoGensenOtsuranBetsuRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Event data for the typed row events: the typed row and the DataRowAction copied from the
        ''' base event arguments.
        ''' </summary>
        Private eventRow As M_NkyKyuyoGensenOtsuranBetsuRow
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Both values are fixed at construction and exposed read-only, so handlers cannot change
        ''' what the other subscribers see.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyKyuyoGensenOtsuranBetsuRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKyuyoGensenOtsuranBetsuRow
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
End Class

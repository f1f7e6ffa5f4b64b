' Defines a strongly typed ADO.NET DataSet that holds one table, M_NkyKoyouKbn, with fifteen
' columns and a primary key on JimushoID, NaibuID, KoyouKbnID and StartYmd. The outer DataSet
' builds its schema in one of three ways: from code in InitClass, from a serialized XML schema in
' the serialization constructor, or from XML in ReadXmlSerializable. Every path then leaves the
' cached table field and the table's cached column fields pointing at the live objects, the last
' two by calling InitVars. The row class reads and writes each value through those cached columns,
' and the table re-raises ADO.NET row events with a typed argument. Any new code that replaces or
' removes tables must be followed by InitVars, or the cached fields go stale.
Imports System.Runtime.Serialization
Imports System.Xml
Imports System.Xml.Schema

'''<summary>
'''�̋敪���_�f�[�^tPΏ}
'''</summary>
<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.ToolboxItem(True)> _
Public Class NkyKoyouKbnData
    Inherits DataSet

    ''' <summary>
    ''' Used as the DataSetName only when the schema is built from code in InitClass; the
    ''' deserializing paths take DataSetName from the incoming schema instead.
    ''' </summary>
    Public Const TypeDataSetId As String = "NkyKoyouKbnData"

    ''' <summary>
    ''' Cached reference to the table of that name in Tables. It is set by InitClass or InitVars and
    ''' is Nothing when a deserialized schema had no such table.
    ''' </summary>
    Private tableM_NkyKoyouKbn As M_NkyKoyouKbnDataTable

    ''' <summary>
    ''' Builds the schema from code first and attaches the SchemaChanged handlers afterwards, so
    ''' removing a table or relation later re-syncs the cached field.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitClass()
        AddHandler Me.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler Me.Relations.CollectionChanged, AddressOf Me.SchemaChanged
    End Sub

    ''' <summary>
    ''' Rebuilds the DataSet from serialized state. When a schema string is present, the schema is
    ''' rebuilt from it and merged into typed objects; otherwise the code-defined schema is used. In
    ''' both cases GetSerializationData then loads the stored data into the schema just built.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        MyBase.New()
        ' When this entry holds Nothing, the Else branch falls back to InitClass, so the result
        ' still has the standard table and columns.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If (Not (strSchema) Is Nothing) Then
            Dim ds As DataSet = New DataSet()
            ds.ReadXmlSchema(New XmlTextReader(New System.IO.StringReader(strSchema)))
            ' The typed table is added only if the incoming schema has a table of exactly this
            ' name; otherwise the merge below brings tables in as plain DataTables and the typed
            ' field stays Nothing.
            If (Not (ds.Tables("M_NkyKoyouKbn")) Is Nothing) Then
                ' The copy constructor copies only table-level settings, not columns, so the table
                ' starts empty of columns here and receives them from the Merge below, which
                ' matches tables by name.
                Me.Tables.Add(New M_NkyKoyouKbnDataTable(ds.Tables("M_NkyKoyouKbn")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' With preserveChanges False and MissingSchemaAction.Add, columns and constraints
            ' missing from the typed table are added from ds, so the typed table ends up with the
            ' schema described by the string.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Must run after the Merge, because only then do the columns exist for InitVars to
            ' cache; calling it earlier would leave every column field Nothing.
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        ' Runs for both branches, so the data is loaded into whichever schema was just built.
        Me.GetSerializationData(info, context)
        ' The handlers are attached only after the schema is complete, so the table additions
        ' above do not reach SchemaChanged.
        AddHandler Me.Tables.CollectionChanged, AddressOf Me.SchemaChanged
        AddHandler Me.Relations.CollectionChanged, AddressOf Me.SchemaChanged
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the table up by name. It is Nothing when the
    ''' table was missing from a deserialized schema or has been removed from Tables.
    ''' </summary>
    <System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property M_NkyKoyouKbn() As M_NkyKoyouKbnDataTable
        Get
            Return Me.tableM_NkyKoyouKbn
        End Get
    End Property

    ''' <summary>
    ''' The cast holds because the base Clone produces an instance of this same type. InitVars then
    ''' points the clone's cached table and column fields at the clone's own Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet
        Dim cln As NkyKoyouKbnData = CType(MyBase.Clone(), NkyKoyouKbnData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False tells the base DataSet that the Tables collection needs no separate
    ''' serialization; the typed property and the XML schema carry it.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Same as ShouldSerializeTables, for the Relations collection, which this schema never fills
    ''' from code.
    ''' </summary>
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Replaces the whole content from XML. Reset must come first so the merge below starts from an
    ''' empty DataSet instead of combining with the current tables and rows. After that it follows
    ''' the same copy, merge and InitVars order as the serialization constructor.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ' ReadXml reads both schema and data into a plain DataSet; that DataSet is only a source
        ' for the settings and the Merge below.
        ds.ReadXml(reader)
        If (Not (ds.Tables("M_NkyKoyouKbn")) Is Nothing) Then
            ' As in the serialization constructor, only a table with this exact name becomes the
            ' typed table; any other table arrives through the Merge as a plain DataTable.
            Me.Tables.Add(New M_NkyKoyouKbnDataTable(ds.Tables("M_NkyKoyouKbn")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Re-caches the table and columns after the merge. Without this call the fields could
        ' still refer to objects that Reset dropped.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Writes this DataSet's current schema to memory and parses it back as an XmlSchema object, so
    ''' the returned schema always reflects the live tables and columns rather than a fixed copy.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; without this the reader would start at the end of the
        ' data and find no schema to read.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Re-points the cached table field at whatever table of this name is now in Tables, then lets
    ''' the table re-cache its columns. When no such table exists the field becomes Nothing and the
    ''' column step is skipped.
    ''' </summary>
    Friend Sub InitVars()
        Me.tableM_NkyKoyouKbn = CType(Me.Tables("M_NkyKoyouKbn"), M_NkyKoyouKbnDataTable)
        If (Not (Me.tableM_NkyKoyouKbn) Is Nothing) Then
            Me.tableM_NkyKoyouKbn.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Builds the schema from code. The fixed en-US Locale, case-insensitive comparison and
    ''' enforced constraints apply to the whole DataSet, including the primary key check on the
    ''' table.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        ' The parameterless table constructor creates all fifteen columns and the key constraint
        ' before the table is added.
        Me.tableM_NkyKoyouKbn = New M_NkyKoyouKbnDataTable()
        Me.Tables.Add(Me.tableM_NkyKoyouKbn)
    End Sub

    ''' <summary>
    ''' Returning False keeps the table property out of designer serialization, so the table is
    ''' carried only through the Tables and schema paths.
    ''' </summary>
    Private Function ShouldSerializeM_NkyKoyouKbn() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Acts only on Remove. Removing the table sets the cached field to Nothing through InitVars;
    ''' additions are ignored here because the paths that add tables call InitVars themselves.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    '''<summary>
    '''�̋敪���_tableP
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKoyouKbnDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Cached column objects, so each row property can reach its column without a name lookup.
        ''' A new table fills them in InitClass; clones and deserialized tables fill them in
        ''' InitVars.
        ''' </summary>
        Private columnJimushoID As DataColumn
        Private columnNaibuID As DataColumn
        Private columnKoyouKbnID As DataColumn
        Private columnStartYmd As DataColumn
        Private columnEndYmd As DataColumn
        Private columnKoyouKbnName As DataColumn
        Private columnNichiShoteiRoudouJikan As DataColumn
        Private columnShoteiRoudouInputKbn As DataColumn
        Private columnTsukiShoteiRoudouNissu As DataColumn
        Private columnTsukiShoteiRoudouNissuKbn As DataColumn
        Private columnTsukiShoteiRoudouJikan As DataColumn
        Private columnTsukiShoteiRoudouJikanKbn As DataColumn
        Private columnRowVersion As DataColumn
        Private columnLastUpdateUserID As DataColumn
        Private columnLastUpdateTime As DataColumn

        ''' <summary>
        ''' Creates the table under its fixed name with all columns and the key; CreateInstance uses
        ''' this constructor too.
        ''' </summary>
        Friend Sub New()
            MyBase.New("M_NkyKoyouKbn")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies table-level settings from a table that must belong to a DataSet, because each
        ''' value is compared with table.DataSet. A setting is copied only when it differs from the
        ''' DataSet's, so matching settings are left to follow the owning DataSet. For example, a
        ''' source table with CaseSensitive True inside a DataSet with CaseSensitive False gets True
        ''' here, but when both are False nothing is set. No columns are copied.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name, so two CultureInfo objects for the same
            ' culture count as equal and nothing is copied.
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
        ''' Same value as Rows.Count. Rows marked Deleted but not yet accepted are still counted,
        ''' because they stay in Rows.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return CType(Me.Rows.Count, Integer)
            End Get
        End Property

        ''' <summary>
        ''' The column accessors below are Friend and only hand out the cached fields. The row class
        ''' uses them to get each column's name; each returns Nothing if InitVars found no column of
        ''' that name.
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

        Friend ReadOnly Property KoyouKbnNameColumn() As DataColumn
            Get
                Return Me.columnKoyouKbnName
            End Get
        End Property

        Friend ReadOnly Property NichiShoteiRoudouJikanColumn() As DataColumn
            Get
                Return Me.columnNichiShoteiRoudouJikan
            End Get
        End Property

        Friend ReadOnly Property ShoteiRoudouInputKbnColumn() As DataColumn
            Get
                Return Me.columnShoteiRoudouInputKbn
            End Get
        End Property

        Friend ReadOnly Property TsukiShoteiRoudouNissuColumn() As DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouNissu
            End Get
        End Property

        Friend ReadOnly Property TsukiShoteiRoudouNissuKbnColumn() As DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouNissuKbn
            End Get
        End Property

        Friend ReadOnly Property TsukiShoteiRoudouJikanColumn() As DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouJikan
            End Get
        End Property

        Friend ReadOnly Property TsukiShoteiRoudouJikanKbnColumn() As DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouJikanKbn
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
        ''' Indexes straight into Rows and casts to the typed row. It throws for an index outside 0
        ''' to Count - 1, and a row marked Deleted is still returned.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyKoyouKbnRow
            Get
                Return CType(Me.Rows(index), M_NkyKoyouKbnRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised from the OnRowChanged override only when at least one handler is attached; the
        ''' same holds for the three events below.
        ''' </summary>
        Public Event M_NkyKoyouKbnRowChanged As M_NkyKoyouKbnRowChangeEventHandler

        Public Event M_NkyKoyouKbnRowChanging As M_NkyKoyouKbnRowChangeEventHandler

        Public Event M_NkyKoyouKbnRowDeleted As M_NkyKoyouKbnRowChangeEventHandler

        Public Event M_NkyKoyouKbnRowDeleting As M_NkyKoyouKbnRowChangeEventHandler

        ''' <summary>
        ''' Adds a row that already exists; the row must have been created by this table, for
        ''' example by NewM_NkyKoyouKbnRow. The key constraint is checked on the add.
        ''' </summary>
        Public Overloads Sub AddM_NkyKoyouKbnRow(ByVal row As M_NkyKoyouKbnRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Builds a row from positional values. The order of the array must match the column order
        ''' in InitClass: the thirteenth value, for example, lands in RowVersion. Because ItemArray
        ''' is set while the row is still detached, the read-only RowVersion column accepts its
        ''' value. Adding a second row with the same JimushoID, NaibuID, KoyouKbnID and StartYmd
        ''' throws a constraint exception, since EnforceConstraints is True.
        ''' </summary>
        Public Overloads Function AddM_NkyKoyouKbnRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoyouKbnID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal KoyouKbnName As String, ByVal NichiShoteiRoudouJikan As Decimal, ByVal ShoteiRoudouInputKbn As String, ByVal TsukiShoteiRoudouNissu As Decimal, ByVal TsukiShoteiRoudouNissuKbn As Boolean, ByVal TsukiShoteiRoudouJikan As Decimal, ByVal TsukiShoteiRoudouJikanKbn As Boolean, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyKoyouKbnRow
            ' NewRow goes through NewRowFromBuilder, which is why this cast to the typed row
            ' succeeds.
            Dim rowM_NkyKoyouKbnRow As M_NkyKoyouKbnRow = CType(Me.NewRow(), M_NkyKoyouKbnRow)
            rowM_NkyKoyouKbnRow.ItemArray = New Object() {JimushoID, NaibuID, KoyouKbnID, StartYmd, EndYmd, KoyouKbnName, NichiShoteiRoudouJikan, ShoteiRoudouInputKbn, TsukiShoteiRoudouNissu, TsukiShoteiRoudouNissuKbn, TsukiShoteiRoudouJikan, TsukiShoteiRoudouJikanKbn, RowVersion, LastUpdateUserID, LastUpdateTime}
            Me.Rows.Add(rowM_NkyKoyouKbnRow)
            Return rowM_NkyKoyouKbnRow
        End Function

        ''' <summary>
        ''' Looks up by primary key. The key values must be given in the same order as the key
        ''' columns in the constraint: JimushoID, NaibuID, KoyouKbnID, StartYmd. The result is
        ''' Nothing when no row matches.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKoyouKbnIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KoyouKbnID As Integer, ByVal StartYmd As String) As M_NkyKoyouKbnRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KoyouKbnID, StartYmd}), M_NkyKoyouKbnRow)
        End Function

        ''' <summary>
        ''' Enumerates Rows directly, so For Each over the table yields each row typed as Object;
        ''' each one is an M_NkyKoyouKbnRow.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        ''' <summary>
        ''' The base Clone copies schema only, not rows. InitVars then caches the clone's own column
        ''' objects, so row properties on the clone resolve against its columns.
        ''' </summary>
        Public Overrides Function Clone() As DataTable
            Dim cln As M_NkyKoyouKbnDataTable = CType(MyBase.Clone(), M_NkyKoyouKbnDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Supplies the typed subclass, built with the full code-defined schema, whenever base
        ''' DataTable code needs a new instance of this table type.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New M_NkyKoyouKbnDataTable()
        End Function

        ''' <summary>
        ''' Looks up each column by name. A column missing from a deserialized schema leaves its
        ''' field Nothing, and row properties using that column then fail when they read ColumnName.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnKoyouKbnName = MyBase.Columns("KoyouKbnName")
            Me.columnNichiShoteiRoudouJikan = MyBase.Columns("NichiShoteiRoudouJikan")
            Me.columnShoteiRoudouInputKbn = MyBase.Columns("ShoteiRoudouInputKbn")
            Me.columnTsukiShoteiRoudouNissu = MyBase.Columns("TsukiShoteiRoudouNissu")
            Me.columnTsukiShoteiRoudouNissuKbn = MyBase.Columns("TsukiShoteiRoudouNissuKbn")
            Me.columnTsukiShoteiRoudouJikan = MyBase.Columns("TsukiShoteiRoudouJikan")
            Me.columnTsukiShoteiRoudouJikanKbn = MyBase.Columns("TsukiShoteiRoudouJikanKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' The Columns.Add order here fixes the positional order that AddM_NkyKoyouKbnRow relies on
        ''' for ItemArray.
        ''' </summary>
        Private Sub InitClass()
            Me.columnJimushoID = New DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKoyouKbnID = New DataColumn("KoyouKbnID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnStartYmd = New DataColumn("StartYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New DataColumn("EndYmd", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnKoyouKbnName = New DataColumn("KoyouKbnName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnName)
            Me.columnNichiShoteiRoudouJikan = New DataColumn("NichiShoteiRoudouJikan", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNichiShoteiRoudouJikan)
            Me.columnShoteiRoudouInputKbn = New DataColumn("ShoteiRoudouInputKbn", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouInputKbn)
            Me.columnTsukiShoteiRoudouNissu = New DataColumn("TsukiShoteiRoudouNissu", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouNissu)
            Me.columnTsukiShoteiRoudouNissuKbn = New DataColumn("TsukiShoteiRoudouNissuKbn", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouNissuKbn)
            Me.columnTsukiShoteiRoudouJikan = New DataColumn("TsukiShoteiRoudouJikan", GetType(System.Decimal), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouJikan)
            Me.columnTsukiShoteiRoudouJikanKbn = New DataColumn("TsukiShoteiRoudouJikanKbn", GetType(System.Boolean), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouJikanKbn)
            Me.columnRowVersion = New DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            ' Passing True makes this unique constraint the table's primary key. That is what lets
            ' Rows.Find in FindByJimushoIDNaibuIDKoyouKbnIDStartYmd work, and it rejects duplicate
            ' four-part keys while constraints are enforced.
            Me.Constraints.Add(New UniqueConstraint("NkyKoyouKbnDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKoyouKbnID, Me.columnStartYmd}, True))
            ' The four key columns refuse DBNull. That is why they have no IsNull or SetNull
            ' helpers in the row class and why their typed getters have no StrongTypingException
            ' wrapper.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
            Me.columnKoyouKbnID.AllowDBNull = False
            Me.columnStartYmd.AllowDBNull = False
            ' Once a row is in the table, assigning a new value to this column is rejected. Only
            ' detached rows, such as one being built in AddM_NkyKoyouKbnRow, take a value freely.
            Me.columnRowVersion.ReadOnly = True
        End Sub

        ''' <summary>
        ''' Returns a detached row with default values. It is not in Rows and is not checked against
        ''' the key until it is added.
        ''' </summary>
        Public Function NewM_NkyKoyouKbnRow() As M_NkyKoyouKbnRow
            Return CType(Me.NewRow(), M_NkyKoyouKbnRow)
        End Function

        ''' <summary>
        ''' Every row the table creates passes through here, which guarantees that each row in Rows
        ''' is an M_NkyKoyouKbnRow and that the casts elsewhere hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New M_NkyKoyouKbnRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base DataTable the row type, used when it creates row arrays.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(M_NkyKoyouKbnRow)
        End Function

        ''' <summary>
        ''' Runs the base handling first, so the standard RowChanged event fires before the typed
        ''' one. The check on the hidden backing field skips building the typed argument when no
        ''' handler is attached.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyKoyouKbnRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyKoyouKbnRowChanged(Me, New M_NkyKoyouKbnRowChangeEvent(CType(e.Row, M_NkyKoyouKbnRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a change is committed, after the base RowChanging handling; a handler that
        ''' throws here stops the change.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyKoyouKbnRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyKoyouKbnRowChanging(Me, New M_NkyKoyouKbnRowChangeEvent(CType(e.Row, M_NkyKoyouKbnRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires after a row is marked Deleted; e.Row is still cast to the typed row, which the
        ''' table guarantees.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyKoyouKbnRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyKoyouKbnRowDeleted(Me, New M_NkyKoyouKbnRowChangeEvent(CType(e.Row, M_NkyKoyouKbnRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Fires before a delete, after the base handling, with the same typed wrapping as the
        ''' other three overrides.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyKoyouKbnRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyKoyouKbnRowDeleting(Me, New M_NkyKoyouKbnRowChangeEvent(CType(e.Row, M_NkyKoyouKbnRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row from the collection outright instead of marking it Deleted, so the row
        ''' leaves no deletion behind in the table's changes.
        ''' </summary>
        Public Sub RemoveM_NkyKoyouKbnRow(ByVal row As M_NkyKoyouKbnRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    '''<summary>
    '''�̋敪���_s�P
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKoyouKbnRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table, cast once at construction, so each property can reach the cached
        ''' column objects.
        ''' </summary>
        Private tableM_NkyKoyouKbn As M_NkyKoyouKbnDataTable

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            ' The builder ties the row to a table of this type, since only NewRowFromBuilder in
            ' that table creates rows, so this cast holds.
            Me.tableM_NkyKoyouKbn = CType(Me.Table, M_NkyKoyouKbnDataTable)
        End Sub

        '�Ə��R�[�h
        Public Property NJimushoID() As Object
            Get
                ' The N-prefixed properties read and write the raw column value as Object, with no
                ' conversion, so DBNull passes through unchanged; the same pattern holds for each
                ' N-prefixed pair below.
                Return Me(Me.tableM_NkyKoyouKbn.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        '�Ə��R�[�h
        Public Property JimushoID() As String
            Get
                ' The typed getter passes the raw value to NullReplace.NStr and returns its
                ' result. Unlike the non-key getters, there is no Try, so any exception from that
                ' call reaches the caller unchanged.
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                ' Assigning Nothing here is refused, since the column does not allow DBNull. On a
                ' row already in the table, a value that duplicates another row's key is rejected
                ' by the key constraint.
                Me(Me.tableM_NkyKoyouKbn.JimushoIDColumn.ColumnName) = Value
            End Set
        End Property

        '���ԂhD
        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        '���ԂhD
        Public Property NaibuID() As Integer
            Get
                ' The raw value goes through NullReplace.NInt; the key getters for KoyouKbnID and
                ' StartYmd follow the same unwrapped pattern with NInt and NStr.
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbn.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKoyouKbn.NaibuIDColumn.ColumnName) = Value
            End Set
        End Property

        '�敪ID
        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        '�敪ID
        Public Property KoyouKbnID() As Integer
            Get
                Return Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyKoyouKbn.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableM_NkyKoyouKbn.KoyouKbnIDColumn.ColumnName) = Value
            End Set
        End Property

        '�J�n�N����
        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        '�J�n�N����
        Public Property StartYmd() As String
            Get
                Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKoyouKbn.StartYmdColumn.ColumnName) = Value
            End Set
        End Property

        '�I���N����
        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        '�I���N����
        Public Property EndYmd() As String
            Get
                ' An InvalidCastException from the conversion is rethrown as StrongTypingException
                ' with the original as its inner exception. Callers that expect DBNull can call
                ' IsEndYmdNull first. The other non-key getters below use this same wrapper.
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName) = Value
            End Set
        End Property

        '�敪����
        Public Property NKoyouKbnName() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName) = Value
            End Set
        End Property

        '�敪����
        Public Property KoyouKbnName() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName) = Value
            End Set
        End Property

        '1�����莞�ԉ�
        Public Property NNichiShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName) = Value
            End Set
        End Property

        '1�����莞�ԉ�
        Public Property NichiShoteiRoudouJikan() As Decimal
            Get
                Try
                    ' Converts through NullReplace.NDec inside the same Try wrapper. A caller that
                    ' must tell a stored value apart from DBNull should check
                    ' IsNichiShoteiRoudouJikanNull rather than rely on the converted result.
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName) = Value
            End Set
        End Property

        '�������͋敪
        Public Property NShoteiRoudouInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName) = Value
            End Set
        End Property

        '�������͋敪
        Public Property ShoteiRoudouInputKbn() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName) = Value
            End Set
        End Property

        '1�������������
        Public Property NTsukiShoteiRoudouNissu() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName) = Value
            End Set
        End Property

        '1�������������
        Public Property TsukiShoteiRoudouNissu() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName) = Value
            End Set
        End Property

        '�����哖����̋敪圖�Frue�F�@�\����@false�F�@�\���Ȃ�
        Public Property NTsukiShoteiRoudouNissuKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName) = Value
            End Set
        End Property

        '�����哖����̋敪圖�Frue�F�@�\����@false�F�@�\���Ȃ�
        Public Property TsukiShoteiRoudouNissuKbn() As Boolean
            Get
                Try
                    ' Converts through NullReplace.NBool; IsTsukiShoteiRoudouNissuKbnNull tells
                    ' whether the column actually holds DBNull.
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName) = Value
            End Set
        End Property

        '1�������������
        Public Property NTsukiShoteiRoudouJikan() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName) = Value
            End Set
        End Property

        '1�������������
        Public Property TsukiShoteiRoudouJikan() As Decimal
            Get
                Try
                    Return Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Decimal)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName) = Value
            End Set
        End Property

        '�����哖�����ԋ敪�itrue�F�@�\����@false�F�@�\���Ȃ�j
        Public Property NTsukiShoteiRoudouJikanKbn() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName) = Value
            End Set
        End Property

        '�����哖�����ԋ敪�itrue�F�@�\����@false�F�@�\���Ȃ�j
        Public Property TsukiShoteiRoudouJikanKbn() As Boolean
            Get
                Try
                    Return Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Boolean)
                Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName) = Value
            End Set
        End Property

        '�s�q�n�v�u�d�q�d�q�r�h�n�m
        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        '�s�q�n�v�u�d�q�d�q�r�h�n�m
        Public Property RowVersion() As Byte()
            Get
                Try
                    ' A plain CType with no NullReplace call. When the column holds DBNull the
                    ' cast throws InvalidCastException, which becomes StrongTypingException, so
                    ' check IsRowVersionNull first.
                    Return CType(Me(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName), Byte())
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Byte())
                ' The column is read-only, so this assignment is accepted only while the row is
                ' detached; on a row already added to the table it is rejected.
                Me(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName) = Value
            End Set
        End Property

        '�Ō�X�V���[�U�h�c
        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        '�Ō�X�V���[�U�h�c
        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName))
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName) = Value
            End Set
        End Property

        '�Ō�X�V����
        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal Value As Object)
                Me(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        '�Ō�X�V����
        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' A direct cast to Date. DBNull in the column ends in StrongTypingException
                    ' rather than a default date, so IsLastUpdateTimeNull should be checked first.
                    Return CType(Me(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName), Date)
                Catch e0 As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("�l�� DBNull �ł��邽�߁A�擾�ł��܂���B", e0)
                End Try
            End Get
            Set(ByVal Value As Date)
                Me(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName) = Value
            End Set
        End Property

        '------------------- isNull

        Public Function IsEndYmdNull() As Boolean
            ' Checks for DBNull by column name. Helper pairs exist for each of the eleven non-key
            ' columns, from here to the end of the class.
            Return IsNull(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            ' Writes DBNull, which this column accepts because only the four key columns disallow
            ' it. After this, the EndYmd getter's result comes from NullReplace.NStr applied to
            ' DBNull.
            Me(Me.tableM_NkyKoyouKbn.EndYmdColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnNameNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnNameNull()
            Me(Me.tableM_NkyKoyouKbn.KoyouKbnNameColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsNichiShoteiRoudouJikanNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetNichiShoteiRoudouJikanNull()
            Me(Me.tableM_NkyKoyouKbn.NichiShoteiRoudouJikanColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsShoteiRoudouInputKbnNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName)
        End Function

        Public Sub SetShoteiRoudouInputKbnNull()
            Me(Me.tableM_NkyKoyouKbn.ShoteiRoudouInputKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouNissuNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouNissuNull()
            Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouNissuKbnNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouNissuKbnNull()
            Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouNissuKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouJikanNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouJikanNull()
            Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouJikanKbnNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouJikanKbnNull()
            Me(Me.tableM_NkyKoyouKbn.TsukiShoteiRoudouJikanKbnColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            ' Writes to the read-only RowVersion column, so like the typed setter it succeeds only
            ' on a detached row.
            Me(Me.tableM_NkyKoyouKbn.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyKoyouKbn.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return IsNull(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyKoyouKbn.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''�̋敪���_s�sID��
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class M_NkyKoyouKbnRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' The row and action are captured once at construction and exposed read-only, so every
        ''' handler of one event sees the same pair.
        ''' </summary>
        Private eventRow As M_NkyKoyouKbnRow
        Private eventAction As DataRowAction

        ''' <summary>
        ''' Built by the table's OnRow overrides from the base DataRowChangeEventArgs, with the row
        ''' already cast to the typed row.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyKoyouKbnRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyKoyouKbnRow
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
    ''' Signature shared by all four typed row events on the table.
    ''' </summary>
    Public Delegate Sub M_NkyKoyouKbnRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyKoyouKbnRowChangeEvent)

End Class

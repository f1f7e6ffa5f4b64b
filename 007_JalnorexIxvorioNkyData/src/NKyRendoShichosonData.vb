' A typed DataSet holding one table of two string columns, ShichosonCode and ShichosonName, with a
' typed row class, typed row-change events and their event-args class. It is built in one of three
' ways: from code in InitClass, from a serialized schema string in the protected constructor, or
' from XML in ReadXmlSerializable. Any path that replaces the contents of Tables must end with
' InitVars, which re-reads the cached table and column references by name. Rows obtain their
' columns through those cached references, so a stale or missing reference breaks every typed
' accessor.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Runtime.Serialization
Imports System.Xml

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' Serializable works together with the protected constructor below, which rebuilds the set from an
''' "XmlSchema" string entry before loading data.
''' </summary>
<Serializable(), _
 System.ComponentModel.DesignerCategory("code"), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.ToolboxItem(True)> _
Public Class NKyRendoShichosonData
    Inherits System.Data.DataSet

    ''' <summary>
    ''' InitClass assigns this as the DataSetName of sets built in code; deserialized sets take
    ''' their name from the schema instead.
    ''' </summary>
    Public Const TypeDataSetId As String = "NKyRendoShichosonData"

    ''' <summary>
    ''' This cached reference backs the C_NKyRendoShichoson property. It must be refreshed through
    ''' InitVars whenever Tables changes, or the property returns a table that no longer belongs to
    ''' the set.
    ''' </summary>
    Private tableC_NKyRendoShichoson As C_NKyRendoShichosonDataTable

#Region ": Methods"

    Public Sub New()

        Call Me.InitClass()
        ' The handlers are attached after InitClass has added the table. SchemaChanged reacts only
        ' to removals, so the initial add would be ignored anyway.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler

    End Sub

    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)

        ' GetValue returns Object, and assigning it straight to a String compiles only because
        ' Option Strict is Off.
        Dim schema As String = info.GetValue("XmlSchema", GetType(String))

        If schema IsNot Nothing Then

            Dim ds As New System.Data.DataSet
            ds.ReadXmlSchema(New XmlTextReader(New IO.StringReader(schema)))

            ' The typed constructor copies only table-level settings, not columns. The columns and
            ' rows arrive through the Merge below. If the schema has no table by this name, none
            ' is added here.
            If ds.Tables("C_NKyRendoShichoson") IsNot Nothing Then
                MyBase.Tables.Add(New C_NKyRendoShichosonDataTable(ds.Tables("C_NKyRendoShichoson")))
            End If

            MyBase.DataSetName = ds.DataSetName
            MyBase.Prefix = ds.Prefix
            MyBase.Namespace = ds.Namespace
            MyBase.Locale = ds.Locale
            MyBase.CaseSensitive = ds.CaseSensitive
            MyBase.EnforceConstraints = ds.EnforceConstraints
            ' Passing MissingSchemaAction.Add brings over the columns and any other tables missing
            ' from this set. InitVars must follow so that the cached column fields point at the
            ' merged columns.
            MyBase.Merge(ds, False, MissingSchemaAction.Add)
            Call Me.InitVars()

        Else

            Call Me.InitClass()

        End If

        ' GetSerializationData runs after the schema is in place, so the loaded rows land in the
        ' typed table.
        Call Me.GetSerializationData(info, context)

        ' This constructor does not chain to New(), so it attaches the same schema handlers
        ' itself.
        Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged

        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler

    End Sub

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property C_NKyRendoShichoson() As C_NKyRendoShichosonDataTable
        Get
            Return Me.tableC_NKyRendoShichoson
        End Get
    End Property

    ''' <summary>
    ''' InitVars runs on the clone so its cached table field matches the table in the clone's own
    ''' Tables collection.
    ''' </summary>
    Public Overrides Function Clone() As DataSet

        Dim cln As NKyRendoShichosonData = CType(MyBase.Clone(), NKyRendoShichosonData)
        Call cln.InitVars()

        Return cln

    End Function

    ''' <summary>
    ''' Returning False keeps the Tables collection from being persisted member by member; the
    ''' schema instead travels through GetSchemaSerializable.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean

        Return False

    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean

        Return False

    End Function

    ''' <summary>
    ''' Reset empties the set first, and then the same rebuild as the deserialization constructor
    ''' follows. Here the XML is read into a plain DataSet, so the schema comes from the XML itself.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As XmlReader)

        Me.Reset()

        Dim ds As New System.Data.DataSet
        ds.ReadXml(reader)

        ' If the XML holds no table by this name, the set gets no typed table, and after InitVars
        ' the property returns Nothing.
        If ds.Tables("C_NKyRendoShichoson") IsNot Nothing Then
            MyBase.Tables.Add(New C_NKyRendoShichosonDataTable(ds.Tables("C_NKyRendoShichoson")))
        End If

        MyBase.DataSetName = ds.DataSetName
        MyBase.Prefix = ds.Prefix
        MyBase.Namespace = ds.Namespace
        MyBase.Locale = ds.Locale
        MyBase.CaseSensitive = ds.CaseSensitive
        MyBase.EnforceConstraints = ds.EnforceConstraints
        MyBase.Merge(ds, False, MissingSchemaAction.Add)
        Call Me.InitVars()

    End Sub

    ''' <summary>
    ''' The schema is written into a memory stream and parsed back as an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema

        Dim stream As New IO.MemoryStream
        Call Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinding is required, because after writing the stream sits at its end and the reader
        ' would find nothing to parse.
        stream.Position = 0

        Return Xml.Schema.XmlSchema.Read(New XmlTextReader(stream), Nothing)

    End Function

    Friend Sub InitVars()

        ' The lookup is by name, and the cast requires that any table under that name be the typed
        ' class. If the name is absent, the field becomes Nothing and column setup is skipped.
        Me.tableC_NKyRendoShichoson = CType(MyBase.Tables("C_NKyRendoShichoson"), C_NKyRendoShichosonDataTable)
        If (Me.tableC_NKyRendoShichoson IsNot Nothing) Then
            Call Me.tableC_NKyRendoShichoson.InitVars()
        End If

    End Sub

    ''' <summary>
    ''' These fixed defaults apply only to sets built in code. They use the ja-JP culture for
    ''' comparison and formatting, case-insensitive string comparison, and constraint enforcement.
    ''' </summary>
    Private Sub InitClass()

        MyBase.DataSetName = TypeDataSetId
        MyBase.Prefix = ""
        MyBase.Locale = New Globalization.CultureInfo("ja-JP")
        MyBase.CaseSensitive = False
        MyBase.EnforceConstraints = True

        Me.tableC_NKyRendoShichoson = New C_NKyRendoShichosonDataTable
        MyBase.Tables.Add(Me.tableC_NKyRendoShichoson)

    End Sub

    ''' <summary>
    ''' This follows the ShouldSerialize-plus-property-name pattern, so designers do not persist the
    ''' C_NKyRendoShichoson property.
    ''' </summary>
    Private Function ShouldSerializeC_NKyRendoShichoson() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only removals matter: once the table is removed, InitVars sets the cached field to Nothing
    ''' instead of leaving it on the detached table.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As CollectionChangeEventArgs)

        If (e.Action = CollectionChangeAction.Remove) Then
            Call Me.InitVars()
        End If
    End Sub

#End Region

#Region ": C_NKyRendoShichosonDataTable"

    ''' <summary>
    ''' This is a strongly typed table whose IEnumerable implementation yields its rows, which are
    ''' always C_NKyRendoShichosonRow through NewRowFromBuilder.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class C_NKyRendoShichosonDataTable
        Inherits System.Data.DataTable
        Implements IEnumerable

        ''' <summary>
        ''' InitClass or InitVars fills these fields. Row accessors read ColumnName from them, so
        ''' they must never be Nothing while rows are in use.
        ''' </summary>
        Private columnShichosonCode As DataColumn
        Private columnShichosonName As DataColumn

#Region ": Methods"

        Friend Sub New()
            MyBase.New("C_NKyRendoShichoson")
            Call Me.InitClass()
        End Sub

        ''' <summary>
        ''' Settings are copied only where they differ from the source's own DataSet, so inherited
        ''' values keep following the owning set. Because of this check, the source table must
        ''' belong to a DataSet. Locale is compared by name, so for example "ja-JP" against "en-US"
        ''' would be copied.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)

            MyBase.New(table.TableName)

            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                MyBase.CaseSensitive = table.CaseSensitive
            End If

            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                MyBase.Locale = table.Locale
            End If

            If table.Namespace <> table.DataSet.Namespace Then
                MyBase.Namespace = table.Namespace
            End If

            MyBase.Prefix = table.Prefix
            MyBase.MinimumCapacity = table.MinimumCapacity
            MyBase.DisplayExpression = table.DisplayExpression

        End Sub

        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return MyBase.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property ShichosonCodeColumn() As DataColumn
            Get
                Return Me.columnShichosonCode
            End Get
        End Property

        Friend ReadOnly Property ShichosonNameColumn() As DataColumn
            Get
                Return Me.columnShichosonName
            End Get
        End Property

        ''' <summary>
        ''' Access is by position in Rows, and an out-of-range index throws from the Rows
        ''' collection.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As C_NKyRendoShichosonRow
            Get
                Return CType(MyBase.Rows(index), C_NKyRendoShichosonRow)
            End Get
        End Property

        Public Event C_NKyRendoShichosonRowChanged As C_NKyRendoShichosonRowChangeEventHandler
        Public Event C_NKyRendoShichosonRowChanging As C_NKyRendoShichosonRowChangeEventHandler
        Public Event C_NKyRendoShichosonRowDeleted As C_NKyRendoShichosonRowChangeEventHandler
        Public Event C_NKyRendoShichosonRowDeleting As C_NKyRendoShichosonRowChangeEventHandler

        Public Overloads Sub AddC_NKyRendoShichosonRow(ByVal row As C_NKyRendoShichosonRow)
            MyBase.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The ItemArray order must match the column order set in InitClass: code first, then name.
        ''' </summary>
        Public Overloads Function AddC_NKyRendoShichosonRow(ByVal ShichosonCode As String, ByVal ShichosonName As String) As C_NKyRendoShichosonRow

            Dim rowC_NKyRendoShichosonRow As C_NKyRendoShichosonRow = CType(Me.NewRow, C_NKyRendoShichosonRow)
            rowC_NKyRendoShichosonRow.ItemArray = New Object() {ShichosonCode, ShichosonName}
            MyBase.Rows.Add(rowC_NKyRendoShichosonRow)

            Return rowC_NKyRendoShichosonRow

        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return MyBase.Rows.GetEnumerator()
        End Function

        Public Overrides Function Clone() As DataTable

            Dim cln As C_NKyRendoShichosonDataTable = CType(MyBase.Clone, C_NKyRendoShichosonDataTable)
            Call cln.InitVars()

            Return cln

        End Function

        ''' <summary>
        ''' Base cloning and copying call CreateInstance so the copy is this typed class. Clone then
        ''' rebinds the cached columns through InitVars.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New C_NKyRendoShichosonDataTable
        End Function

        ''' <summary>
        ''' Columns are rebound by name, and a missing column leaves its field Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnShichosonCode = MyBase.Columns("ShichosonCode")
            Me.columnShichosonName = MyBase.Columns("ShichosonName")
        End Sub

        ''' <summary>
        ''' Both columns are strings with no expression, mapped as XML elements. No key or unique
        ''' constraint is defined, so duplicate codes are accepted.
        ''' </summary>
        Private Sub InitClass()
            Me.columnShichosonCode = New DataColumn("ShichosonCode", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonCode)
            Me.columnShichosonName = New DataColumn("ShichosonName", GetType(System.String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShichosonName)
        End Sub

        Public Function NewC_NKyRendoShichosonRow() As C_NKyRendoShichosonRow
            Return CType(Me.NewRow, C_NKyRendoShichosonRow)
        End Function

        ''' <summary>
        ''' Every row this table creates goes through here, whether from NewRow, a loaded row or a
        ''' merged row. That is why the casts to C_NKyRendoShichosonRow elsewhere succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New C_NKyRendoShichosonRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(C_NKyRendoShichosonRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers are notified before the
        ''' typed event is raised. The three overrides below follow the same order.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)

            Call MyBase.OnRowChanged(e)

            RaiseEvent C_NKyRendoShichosonRowChanged(Me, New C_NKyRendoShichosonRowChangeEvent(CType(e.Row, C_NKyRendoShichosonRow), e.Action))

        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)

            Call MyBase.OnRowChanging(e)
            RaiseEvent C_NKyRendoShichosonRowChanging(Me, New C_NKyRendoShichosonRowChangeEvent(CType(e.Row, C_NKyRendoShichosonRow), e.Action))

        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)

            Call MyBase.OnRowDeleted(e)
            RaiseEvent C_NKyRendoShichosonRowDeleted(Me, New C_NKyRendoShichosonRowChangeEvent(CType(e.Row, C_NKyRendoShichosonRow), e.Action))

        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)

            Call MyBase.OnRowDeleting(e)
            RaiseEvent C_NKyRendoShichosonRowDeleting(Me, New C_NKyRendoShichosonRowChangeEvent(CType(e.Row, C_NKyRendoShichosonRow), e.Action))

        End Sub

        Public Sub RemoveC_NKyRendoShichosonRow(ByVal row As C_NKyRendoShichosonRow)
            MyBase.Rows.Remove(row)
        End Sub

#End Region

    End Class

#End Region

#Region ": C_NKyRendoShichosonRow"

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class C_NKyRendoShichosonRow
        Inherits DataRow

        ''' <summary>
        ''' The owning table is captured once at construction, and every property resolves its
        ''' column through that table's cached column fields.
        ''' </summary>
        Private tableC_NKyRendoShichoson As C_NKyRendoShichosonDataTable

#Region ": Methods"

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableC_NKyRendoShichoson = CType(Me.Table, C_NKyRendoShichosonDataTable)
        End Sub

        ''' <summary>
        ''' This untyped accessor passes DBNull through unchanged and accepts any object, which
        ''' allows reading and writing null values directly.
        ''' </summary>
        Public Property NShichosonCode() As Object
            Get
                Return Me.Item(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me.Item(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter passes the raw value to NullReplace.NStr. Any InvalidCastException raised
        ''' there is rethrown as a StrongTypingException that wraps the original.
        ''' </summary>
        Public Property ShichosonCode() As String
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.Item(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' This is the untyped counterpart of ShichosonName and returns or stores the raw column
        ''' value, DBNull included.
        ''' </summary>
        Public Property NShichosonName() As Object
            Get
                Return Me.Item(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me.Item(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShichosonName() As String
            Get
                Try
                    Return NullReplace.NStr(Me.Item(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName))
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me.Item(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Checking this before reading ShichosonCode tells whether the stored value is DBNull.
        ''' </summary>
        Public Function IsShichosonCodeNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Convert.DBNull is DBNull.Value, so afterwards IsShichosonCodeNull returns True.
        ''' </summary>
        Public Sub SetShichosonCodeNull()
            Me.Item(Me.tableC_NKyRendoShichoson.ShichosonCodeColumn.ColumnName) = Convert.DBNull
        End Sub

        ''' <summary>
        ''' This mirrors IsShichosonCodeNull for the name column.
        ''' </summary>
        Public Function IsShichosonNameNull() As Boolean
            Return Me.IsNull(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName)
        End Function

        Public Sub SetShichosonNameNull()
            Me.Item(Me.tableC_NKyRendoShichoson.ShichosonNameColumn.ColumnName) = Convert.DBNull
        End Sub

#End Region

    End Class

#End Region

#Region ": C_NKyRendoShichosonRowChangeEvent"

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class C_NKyRendoShichosonRowChangeEvent
        Inherits EventArgs

        ''' <summary>
        ''' Both values are set once in the constructor and exposed read-only, so handlers see the
        ''' row and action as they were at the moment the event was raised.
        ''' </summary>
        Private eventRow As C_NKyRendoShichosonRow
        Private eventAction As DataRowAction

        Public Sub New(ByVal row As C_NKyRendoShichosonRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As C_NKyRendoShichosonRow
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
    ''' All four typed row events on the table use this signature, with the table as the sender.
    ''' </summary>
    Public Delegate Sub C_NKyRendoShichosonRowChangeEventHandler(ByVal sender As Object, ByVal e As C_NKyRendoShichosonRowChangeEvent)

#End Region

End Class

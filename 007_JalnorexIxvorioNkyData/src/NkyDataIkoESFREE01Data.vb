' Defines a typed DataSet that holds one table, ESFREE01, with eight columns, plus a typed row
' class, row-change event arguments and a handler delegate for that table. The outer DataSet
' either builds the table itself in InitClass or rebuilds it from an XML schema during
' deserialization or XML reading. InitVars then re-binds the cached table field, and the table's
' cached column fields, by name. A CollectionChanged handler on Tables and Relations reruns
' InitVars whenever something is removed. Row properties reach their columns through the table's
' cached DataColumn fields, so those fields must be bound before any row property is read or
' written.
Option Strict Off
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library
Imports System
Imports System.Data
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema

<System.Serializable(), _
 System.ComponentModel.ToolboxItem(True), _
 System.Diagnostics.DebuggerStepThrough(), _
 System.ComponentModel.DesignerCategory("code")> _
Public Class NkyDataIkoESFREE01Data
    Inherits System.Data.DataSet

    ''' <summary>
    ''' データセット型定数
    ''' </summary>
    ''' <remarks></remarks>
    Public Const TypeDataSetId As String = "NkyDataIkoESFREE01Data"

    ''' <summary>
    ''' Cached reference to the ESFREE01 entry in Tables, set only by InitClass and InitVars; it is
    ''' Nothing when a loaded schema has no table of that name.
    ''' </summary>
    Private tableESFREE01 As ESFREE01DataTable

    ''' <summary>
    ''' Builds the default schema before subscribing to changes, so the Tables.Add inside InitClass
    ''' runs before any handler is attached.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitClass()
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization path: the schema travels as an XML string under "XmlSchema"; when that entry
    ''' is Nothing the default layout from InitClass is used instead.
    ''' </summary>
    Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
        Dim strSchema As String
        Dim ds As DataSet
        strSchema = CType(info.GetValue("XmlSchema", GetType(System.String)), String)
        If Not (strSchema Is Nothing) Then
            ds = New DataSet()
            ' The schema is parsed into a scratch DataSet so that its ESFREE01 table can be
            ' wrapped in the typed class before anything is merged into this instance.
            ds.ReadXmlSchema(New System.Xml.XmlTextReader(New System.IO.StringReader(strSchema)))
            ' When the stored schema lacks ESFREE01, no typed table is added, and InitVars later
            ' leaves tableESFREE01 as Nothing.
            If Not (ds.Tables("ESFREE01") Is Nothing) Then
                Me.Tables.Add(New ESFREE01DataTable(ds.Tables("ESFREE01")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' The typed table added above copies only table-level settings, not columns; Merge
            ' with MissingSchemaAction.Add brings in its columns, along with any other tables and
            ' relations the schema defines.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Must run after the merge, because only then do the columns exist for InitVars to
            ' look up by name.
            Me.InitVars()
        Else
            Me.InitClass()
        End If
        ' Loads the serialized row data into the schema that has just been rebuilt.
        MyBase.GetSerializationData(info, context)
        Dim schemaChangedHandler As System.ComponentModel.CollectionChangeEventHandler = New System.ComponentModel.CollectionChangeEventHandler(AddressOf Me.SchemaChanged)
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content), System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property ESFREE01() As ESFREE01DataTable
        Get
            Return Me.tableESFREE01
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema into a new instance; InitVars re-points the clone's cached
    ''' table and column fields at the clone's own Tables collection instead of leaving them at
    ''' their defaults.
    ''' </summary>
    Public Overrides Function Clone() As System.Data.DataSet
        Dim cln As NkyDataIkoESFREE01Data = CType(MyBase.Clone, NkyDataIkoESFREE01Data)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps the designer from persisting the Tables collection, because InitClass
    ''' recreates it whenever an instance is constructed.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reset first drops the existing schema and data, so that after the read this instance holds
    ''' exactly what the XML describes.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As System.Xml.XmlReader)
        Me.Reset()
        Dim ds As DataSet = New DataSet()
        ds.ReadXml(reader)
        ' The scratch table is replaced by a typed wrapper; Merge below then fills in its columns
        ' and rows.
        If Not (ds.Tables("ESFREE01") Is Nothing) Then
            Me.Tables.Add(New ESFREE01DataTable(ds.Tables("ESFREE01")))
        End If
        Me.DataSetName = ds.DataSetName
        Me.Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Me.Locale = ds.Locale
        Me.CaseSensitive = ds.CaseSensitive
        Me.EnforceConstraints = ds.EnforceConstraints
        Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
        ' Re-binds the cached fields to the tables and columns that the merge produced.
        Me.InitVars()
    End Sub

    ''' <summary>
    ''' Writes this set's schema into memory and parses it back as an XmlSchema object.
    ''' </summary>
    Protected Overrides Function GetSchemaSerializable() As XmlSchema
        Dim stream As MemoryStream = New MemoryStream()
        Me.WriteXmlSchema(New XmlTextWriter(stream, Nothing))
        ' Rewinds the stream after writing; without this the reader would start at the end of the
        ' stream and find no schema to read.
        stream.Position = 0
        Return XmlSchema.Read(New XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Looks the table up by name. A missing table gives Nothing, so the column bind is skipped; a
    ''' table of that name that is a plain DataTable makes the CType throw InvalidCastException.
    ''' </summary>
    Friend Sub InitVars()
        tableESFREE01 = CType(Me.Tables("ESFREE01"), ESFREE01DataTable)
        If Not (tableESFREE01 Is Nothing) Then
            tableESFREE01.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Default schema: the locale is fixed to en-US, comparisons ignore case, and constraints are
    ''' enforced.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = TypeDataSetId
        Me.Prefix = ""
        Me.Locale = New System.Globalization.CultureInfo("en-US")
        Me.CaseSensitive = False
        Me.EnforceConstraints = True
        Me.tableESFREE01 = New ESFREE01DataTable()
        Me.Tables.Add(Me.tableESFREE01)
    End Sub

    ''' <summary>
    ''' Returning False tells the designer not to serialize the ESFREE01 property; the table is
    ''' rebuilt by InitClass instead.
    ''' </summary>
    Private Function ShouldSerializeESFREE01() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Only Remove actions trigger a re-bind. After a table is added or replaced, InitVars must be
    ''' called for the cached fields to pick it up.
    ''' </summary>
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
            Me.InitVars()
        End If
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Public Class ESFREE01DataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Column fields are cached so that rows can reach their columns cheaply. InitClass creates
        ''' them; InitVars looks them up by name and sets a field to Nothing when its column is
        ''' absent.
        ''' </summary>
        Private columnJimushoID As System.Data.DataColumn
        Private columnNaibuID As System.Data.DataColumn
        Private columnFREENO As System.Data.DataColumn
        Private columnCODE As System.Data.DataColumn
        Private columnNAME As System.Data.DataColumn
        Private columnRowVersion As System.Data.DataColumn
        Private columnLastUpdateUserID As System.Data.DataColumn
        Private columnLastUpdateTime As System.Data.DataColumn

        Friend Sub New()
            MyBase.New("ESFREE01")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' Copies a table's settings without its columns. CaseSensitive, Locale and Namespace are
        ''' copied only where they differ from the source's DataSet, so a table that inherited them
        ''' keeps inheriting from its new DataSet. table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)

            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name; for example "ja-JP" against a set in "en-US"
            ' is copied, while "en-US" against "en-US" is left to be inherited.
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
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property JimushoIDColumn() As System.Data.DataColumn
            Get
                Return columnJimushoID
            End Get
        End Property

        Friend ReadOnly Property NaibuIDColumn() As System.Data.DataColumn
            Get
                Return columnNaibuID
            End Get
        End Property

        Friend ReadOnly Property FREENOColumn() As System.Data.DataColumn
            Get
                Return columnFREENO
            End Get
        End Property

        Friend ReadOnly Property CODEColumn() As System.Data.DataColumn
            Get
                Return columnCODE
            End Get
        End Property

        Friend ReadOnly Property NAMEColumn() As System.Data.DataColumn
            Get
                Return columnNAME
            End Get
        End Property

        Friend ReadOnly Property RowVersionColumn() As System.Data.DataColumn
            Get
                Return columnRowVersion
            End Get
        End Property

        Friend ReadOnly Property LastUpdateUserIDColumn() As System.Data.DataColumn
            Get
                Return columnLastUpdateUserID
            End Get
        End Property

        Friend ReadOnly Property LastUpdateTimeColumn() As System.Data.DataColumn
            Get
                Return columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position; an index outside 0 to Count - 1 throws, as Rows
        ''' does.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ESFREE01Row
            Get
                Return CType(Me.Rows(index), ESFREE01Row)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events mirror the base RowChanged, RowChanging, RowDeleted and
        ''' RowDeleting events, and carry the row as ESFREE01Row.
        ''' </summary>
        Public Event ESFREE01RowChanged As ESFREE01RowChangeEventHandler

        Public Event ESFREE01RowChanging As ESFREE01RowChangeEventHandler

        Public Event ESFREE01RowDeleted As ESFREE01RowChangeEventHandler

        Public Event ESFREE01RowDeleting As ESFREE01RowChangeEventHandler

        Public Overloads Sub AddESFREE01Row(ByVal row As ESFREE01Row)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are assigned positionally through ItemArray, so their order must match the column
        ''' order in InitClass. For example ("A1", 5, ...) sets JimushoID to "A1" and NaibuID to 5.
        ''' A Nothing JimushoID leaves that column null, which its AllowDBNull = False setting
        ''' rejects.
        ''' </summary>
        Public Overloads Function AddESFREE01Row(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal FREENO As String, ByVal CODE As String, ByVal NAME As String, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As ESFREE01Row
            Dim rowESFREE01Row As ESFREE01Row = CType(Me.NewRow, ESFREE01Row)
            rowESFREE01Row.ItemArray = New Object() {JimushoID, NaibuID, FREENO, CODE, NAME, RowVersion, LastUpdateUserID, LastUpdateTime}
            Me.Rows.Add(rowESFREE01Row)
            Return rowESFREE01Row
        End Function

        ''' <summary>
        ''' Enumerates the DataRow objects in Rows, each of which can be cast to ESFREE01Row.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance, so the cast succeeds; InitVars
        ''' then binds the copy's column fields to the copy's own columns.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ESFREE01DataTable = CType(MyBase.Clone, ESFREE01DataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ESFREE01DataTable()
        End Function

        ''' <summary>
        ''' Rebinds each column field by name, so the cached fields match whatever columns the table
        ''' actually holds after a merge or clone.
        ''' </summary>
        Friend Sub InitVars()
            columnJimushoID = Me.Columns("JimushoID")
            columnNaibuID = Me.Columns("NaibuID")
            columnFREENO = Me.Columns("FREENO")
            columnCODE = Me.Columns("CODE")
            columnNAME = Me.Columns("NAME")
            columnRowVersion = Me.Columns("RowVersion")
            columnLastUpdateUserID = Me.Columns("LastUpdateUserID")
            columnLastUpdateTime = Me.Columns("LastUpdateTime")
        End Sub

        ''' <summary>
        ''' The order of the Columns.Add calls fixes the column positions that AddESFREE01Row relies
        ''' on.
        ''' </summary>
        Private Sub InitClass()
            columnJimushoID = New System.Data.DataColumn("JimushoID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnJimushoID)
            columnNaibuID = New System.Data.DataColumn("NaibuID", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnNaibuID)
            columnFREENO = New System.Data.DataColumn("FREENO", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnFREENO)
            columnCODE = New System.Data.DataColumn("CODE", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnCODE)
            columnNAME = New System.Data.DataColumn("NAME", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnNAME)
            columnRowVersion = New System.Data.DataColumn("RowVersion", GetType(System.Byte()), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnRowVersion)
            columnLastUpdateUserID = New System.Data.DataColumn("LastUpdateUserID", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnLastUpdateUserID)
            columnLastUpdateTime = New System.Data.DataColumn("LastUpdateTime", GetType(System.DateTime), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(columnLastUpdateTime)
            ' Only JimushoID and NaibuID reject DBNull; the other six columns accept it, which is
            ' why they have Is...Null and Set...Null helpers.
            Me.columnJimushoID.AllowDBNull = False
            Me.columnNaibuID.AllowDBNull = False
        End Sub

        Public Function NewESFREE01Row() As ESFREE01Row
            Return CType(Me.NewRow, ESFREE01Row)
        End Function

        ''' <summary>
        ''' Makes NewRow produce ESFREE01Row instances, which the CType calls in NewESFREE01Row,
        ''' AddESFREE01Row and Item depend on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ESFREE01Row(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(ESFREE01Row)
        End Function

        ''' <summary>
        ''' Runs the base handling first, then raises the typed event. ESFREE01RowChangedEvent is
        ''' the delegate behind the event and is Nothing when no handler is attached, in which case
        ''' the wrapper object is never created.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If Not (Me.ESFREE01RowChangedEvent Is Nothing) Then
                RaiseEvent ESFREE01RowChanged(Me, New ESFREE01RowChangeEvent(CType(e.Row, ESFREE01Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If Not (Me.ESFREE01RowChangingEvent Is Nothing) Then
                RaiseEvent ESFREE01RowChanging(Me, New ESFREE01RowChangeEvent(CType(e.Row, ESFREE01Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' For a deleted row, e.Row is in the Deleted state, so handlers reading its current values
        ''' get DeletedRowInaccessibleException.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If Not (Me.ESFREE01RowDeletedEvent Is Nothing) Then
                RaiseEvent ESFREE01RowDeleted(Me, New ESFREE01RowChangeEvent(CType(e.Row, ESFREE01Row), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If Not (Me.ESFREE01RowDeletingEvent Is Nothing) Then
                RaiseEvent ESFREE01RowDeleting(Me, New ESFREE01RowChangeEvent(CType(e.Row, ESFREE01Row), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removing a row through Rows.Remove takes it out of the table entirely instead of marking
        ''' it deleted.
        ''' </summary>
        Public Sub RemoveESFREE01Row(ByVal row As ESFREE01Row)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' Typed row over the base DataRow; each column has an Object property named with a leading N
    ''' for raw access, including DBNull, plus a typed property.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class ESFREE01Row
        Inherits System.Data.DataRow

        Private tableESFREE01 As ESFREE01DataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once at construction, and every accessor reaches its
            ' column name through it.
            Me.tableESFREE01 = CType(Me.Table, ESFREE01DataTable)
        End Sub

        ''' <summary>
        ''' Raw access: the getter returns DBNull.Value for a null cell, and the setter accepts
        ''' DBNull directly.
        ''' </summary>
        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableESFREE01.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' Converts the raw cell with NStr from the imported library rather than with a
                ' direct cast.
                Return NStr(Me(Me.tableESFREE01.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableESFREE01.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableESFREE01.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                ' Converts the raw cell with NInt; the setter below stores the Integer boxed.
                Return NInt(Me(Me.tableESFREE01.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableESFREE01.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NFREENO() As Object
            Get
                Return Me(Me.tableESFREE01.FREENOColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.FREENOColumn.ColumnName) = value
            End Set
        End Property

        Public Property FREENO() As String
            Get
                Try
                    Return NStr(Me(Me.tableESFREE01.FREENOColumn.ColumnName))
                Catch e As System.InvalidCastException
                    ' An InvalidCastException from the read is rethrown as StrongTypingException,
                    ' with the original kept as the inner exception.
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESFREE01.FREENOColumn.ColumnName) = value
            End Set
        End Property

        Public Property NCODE() As Object
            Get
                Return Me(Me.tableESFREE01.CODEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property CODE() As String
            Get
                Try
                    Return NStr(Me(Me.tableESFREE01.CODEColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESFREE01.CODEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNAME() As Object
            Get
                Return Me(Me.tableESFREE01.NAMEColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Try
                    Return NStr(Me(Me.tableESFREE01.NAMEColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESFREE01.NAMEColumn.ColumnName) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableESFREE01.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    ' A DBNull cell fails the CType to Byte() with InvalidCastException, which is
                    ' rethrown here as StrongTypingException; callers can check IsRowVersionNull
                    ' first.
                    Return CType(Me(Me.tableESFREE01.RowVersionColumn.ColumnName), Byte())
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableESFREE01.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Try
                    Return NStr(Me(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName))
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    ' A DBNull cell fails the conversion to Date with InvalidCastException and is
                    ' rethrown as StrongTypingException; callers can check IsLastUpdateTimeNull
                    ' first.
                    Return CType(Me(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As System.InvalidCastException
                    Throw New System.Data.StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests the cell for DBNull without converting it, so it cannot throw the way the typed
        ''' getter can.
        ''' </summary>
        Public Function IsFREENONull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.FREENOColumn.ColumnName)
        End Function

        Public Sub SetFREENONull()
            ' Convert.DBNull is DBNull.Value; a column that allows nulls accepts it, unlike the
            ' typed String setter.
            Me(Me.tableESFREE01.FREENOColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsCODENull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.CODEColumn.ColumnName)
        End Function

        Public Sub SetCODENull()
            Me(Me.tableESFREE01.CODEColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsNAMENull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.NAMEColumn.ColumnName)
        End Function

        Public Sub SetNAMENull()
            Me(Me.tableESFREE01.NAMEColumn.ColumnName) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checking this first avoids the StrongTypingException the RowVersion getter raises on a
        ''' null cell.
        ''' </summary>
        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableESFREE01.RowVersionColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableESFREE01.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableESFREE01.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Immutable pair of the affected row and the DataRowAction, passed to the table's four typed
    ''' events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Public Class ESFREE01RowChangeEvent
        Inherits System.EventArgs

        Private eventRow As ESFREE01Row

        Private eventAction As System.Data.DataRowAction

        ''' <summary>
        ''' Stores the row reference itself, so handlers see the live row and its later changes.
        ''' </summary>
        Public Sub New(ByVal row As ESFREE01Row, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ESFREE01Row
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Signature shared by all four ESFREE01 row events; the sender is the ESFREE01DataTable that
    ''' raised the event.
    ''' </summary>
    Public Delegate Sub ESFREE01RowChangeEventHandler(ByVal sender As Object, ByVal e As ESFREE01RowChangeEvent)

End Class

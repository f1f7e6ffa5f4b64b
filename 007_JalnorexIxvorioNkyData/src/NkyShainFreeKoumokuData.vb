' A typed DataSet that holds a single table, M_NkyShainFreeKoumoku, with eleven columns and a
' primary key over five of them, and hands out its rows as typed row objects. The DataSet keeps
' its table in a field, and each table keeps its columns in fields; InitVars on each level rebinds
' those fields by name. It must therefore run after every path that replaces the table set:
' cloning, deserialization, XML reading and table removal. New rows come from NewRowFromBuilder as
' typed rows whose properties read and write through the owning table's column fields. Row changes
' are passed on as typed events that carry the row and its DataRowAction.
Imports System.ComponentModel

Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

''' <summary>
'''Represents a strongly typed in-memory cache of data.
''' </summary>
<Global.System.Serializable(), _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
 Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.ComponentModel.ToolboxItem(True)> _
Public Class NkyShainFreeKoumokuData
	Inherits DataSet

       ''' <summary>
       ''' Becomes the DataSetName in InitClass, so a freshly built instance and one rebuilt without
       ''' a schema carry the same name.
       ''' </summary>
       Public Const TypeDataSetId As String = "NkyShainFreeKoumokuData"
	''' <summary>
	''' Cached reference to the typed table inside Tables. It is set by InitClass or InitVars and
	''' becomes Nothing after InitVars runs once the table has been removed.
	''' </summary>
	Private tableM_NkyShainFreeKoumoku As M_NkyShainFreeKoumokuDataTable

	''' <summary>
	''' Builds the schema first and only then hooks the collection events, so adding the table in
	''' InitClass does not call SchemaChanged.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Me.InitClass()
		Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
		AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
	End Sub

	''' <summary>
	''' Serialization constructor. When the stream carries an "XmlSchema" entry, the schema is
	''' rebuilt from it; otherwise the default schema from InitClass is used. In both cases the row
	''' data is then loaded by GetSerializationData.
	''' </summary>
	Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.new()
		Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
		If Not strSchema Is Nothing Then
			Dim ds As DataSet = New DataSet
			ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
			' The typed table is added before Merge so the merged rows and columns land in it
			' rather than in a plain DataTable that Merge would create under the same name.
			If Not ds.Tables("M_NkyShainFreeKoumoku") Is Nothing Then
				Me.Tables.Add(New M_NkyShainFreeKoumokuDataTable(ds.Tables("M_NkyShainFreeKoumoku")))
			End If
			Me.DataSetName = ds.DataSetName
			Me.Prefix = ds.Prefix
			Me.Namespace = ds.Namespace
			Me.Locale = ds.Locale
			Me.CaseSensitive = ds.CaseSensitive
			Me.EnforceConstraints = ds.EnforceConstraints
			' MissingSchemaAction.Add supplies the columns, because the copying table constructor
			' copies only table-level settings and no columns.
			Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
			' Runs after Merge because the column fields can only bind once Merge has created the
			' columns.
			Me.InitVars()
           Else
               Me.InitClass()
		End If
		' Loads the row data into whichever schema the branch above produced.
		Me.GetSerializationData(info, context)
		Dim schemaChangedHandler As CollectionChangeEventHandler = AddressOf Me.SchemaChanged
		AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
		AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
	End Sub

	<DesignerSerializationVisibility(DesignerSerializationVisibility.Content), _
	 Browsable(False)> _
	Public ReadOnly Property M_NkyShainFreeKoumoku() As M_NkyShainFreeKoumokuDataTable
		Get
			Return Me.tableM_NkyShainFreeKoumoku
		End Get
	End Property

	''' <summary>
	''' Base Clone copies the schema only. InitVars then points the clone's cached field and column
	''' fields at the clone's own table.
	''' </summary>
	Public Overrides Function Clone() As Global.System.Data.DataSet
		Dim cln As NkyShainFreeKoumokuData = CType(MyBase.Clone, NkyShainFreeKoumokuData)
		cln.InitVars()
		Return cln
	End Function

	''' <summary>
	''' Returning False keeps the Tables collection from being serialized as its own property. The
	''' schema instead travels through GetSchemaSerializable and ReadXmlSerializable.
	''' </summary>
	Protected Overrides Function ShouldSerializeTables() As Boolean
		Return False
	End Function

	Protected Overrides Function ShouldSerializeRelations() As Boolean
		Return False
	End Function

	''' <summary>
	''' Reset empties the existing tables first, so adding a table named M_NkyShainFreeKoumoku below
	''' does not collide with the one built by the constructor.
	''' </summary>
	Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
		Me.Reset()
		Dim ds As DataSet = New DataSet
		ds.ReadXml(reader)
		' If the XML has no table with this name, no typed table is added. Merge may then still
		' add a plain table, and InitVars leaves the cached field as Nothing.
		If Not ds.Tables("M_NkyShainFreeKoumoku") Is Nothing Then
			Me.Tables.Add(New M_NkyShainFreeKoumokuDataTable(ds.Tables("M_NkyShainFreeKoumoku")))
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
	''' Writes the current schema into a memory stream and reads it back as an XmlSchema object.
	''' </summary>
	Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
		Dim stream As New Global.System.IO.MemoryStream
		Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
		' Rewinds to the start after writing; without this the reader would begin at the end of
		' the stream and find nothing.
		stream.Position = 0
		Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
	End Function

	''' <summary>
	''' Rebinds the cached table field by name and then lets the table rebind its column fields. The
	''' CType fails if a table of that name exists but is not the typed class.
	''' </summary>
	Friend Sub InitVars()
		Me.tableM_NkyShainFreeKoumoku = CType(MyBase.Tables("M_NkyShainFreeKoumoku"), M_NkyShainFreeKoumokuDataTable)
		If Not Me.tableM_NkyShainFreeKoumoku Is Nothing Then
			Me.tableM_NkyShainFreeKoumoku.InitVars()
		End If
	End Sub

	''' <summary>
	''' Default schema. Locale is fixed to en-US and comparisons ignore case, so the key values "a"
	''' and "A" in JimushoID count as the same key. EnforceConstraints True makes a duplicate
	''' primary key throw when a row is added.
	''' </summary>
	Private Sub InitClass()
		Me.DataSetName = TypeDataSetId
		Me.Prefix = ""
           Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
		Me.CaseSensitive = False
		Me.EnforceConstraints = True
		Me.tableM_NkyShainFreeKoumoku = New M_NkyShainFreeKoumokuDataTable
		Me.Tables.Add(Me.tableM_NkyShainFreeKoumoku)
	End Sub

	Private Function ShouldSerializeM_NkyShainFreeKoumoku() As Boolean
		Return False
	End Function

	''' <summary>
	''' Only removals trigger a rebind: after the table is removed, InitVars sets the cached field
	''' to Nothing. Additions are left alone.
	''' </summary>
	Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
		If e.Action = System.ComponentModel.CollectionChangeAction.Remove Then
			Me.InitVars()
		End If
	End Sub

	''' <summary>
	''' Typed table. Its column fields are filled either by InitClass, which builds the columns, or
	''' by InitVars, which finds existing ones by name.
	''' </summary>
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Public Class M_NkyShainFreeKoumokuDataTable
           Inherits DataTable
           Implements System.Collections.IEnumerable

		Private columnJimushoID As DataColumn
		Private columnNaibuID As DataColumn
		Private columnKanriID As DataColumn
		Private columnFreeMidashiID As DataColumn
		Private columnStartYmd As DataColumn
		Private columnEndYmd As DataColumn
		Private columnFreeKoumokuCode As DataColumn
		Private columnFreeKoumokuID As DataColumn
		Private columnRowVersion As DataColumn
		Private columnLastUpdateUserID As DataColumn
		Private columnLastUpdateTime As DataColumn

		Friend Sub New()
			MyBase.New("M_NkyShainFreeKoumoku")
			Me.InitClass()
		End Sub

		''' <summary>
		''' Copies table-level settings from a table read from schema or XML; the columns arrive
		''' later through Merge. As a precondition, the source table must belong to a DataSet, since
		''' its settings are compared with the DataSet's. A setting is copied only when it differs
		''' from the DataSet's; otherwise it is left to follow the owning DataSet.
		''' </summary>
		Friend Sub New(ByVal table As DataTable)
			MyBase.New(table.TableName)
			If table.CaseSensitive <> table.DataSet.CaseSensitive Then
				Me.CaseSensitive = table.CaseSensitive
			End If
			' Locales are compared by name, so en-US on both the table and the DataSet counts as
			' equal and is not copied.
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

		''' <summary>
		''' Same value as Rows.Count.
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

		Friend ReadOnly Property KanriIDColumn() As DataColumn
			Get
				Return Me.columnKanriID
			End Get
		End Property

		Friend ReadOnly Property FreeMidashiIDColumn() As DataColumn
			Get
				Return Me.columnFreeMidashiID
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

		Friend ReadOnly Property FreeKoumokuCodeColumn() As DataColumn
			Get
				Return Me.columnFreeKoumokuCode
			End Get
		End Property

		Friend ReadOnly Property FreeKoumokuIDColumn() As DataColumn
			Get
				Return Me.columnFreeKoumokuID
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
		''' Casts the row at the given position; an index outside 0 to Count-1 throws from the Rows
		''' collection.
		''' </summary>
		Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyShainFreeKoumokuRow
			Get
				Return CType(Me.Rows(index), M_NkyShainFreeKoumokuRow)
			End Get
		End Property

		Public Event M_NkyShainFreeKoumokuRowChanged As M_NkyShainFreeKoumokuRowChangeEventHandler

		Public Event M_NkyShainFreeKoumokuRowChanging As M_NkyShainFreeKoumokuRowChangeEventHandler

		Public Event M_NkyShainFreeKoumokuRowDeleted As M_NkyShainFreeKoumokuRowChangeEventHandler

		Public Event M_NkyShainFreeKoumokuRowDeleting As M_NkyShainFreeKoumokuRowChangeEventHandler

		''' <summary>
		''' Rows.Add checks the primary key constraint, so a row whose five key values match an
		''' existing row, ignoring case in strings, throws.
		''' </summary>
		Public Overloads Sub AddM_NkyShainFreeKoumokuRow(ByVal row As M_NkyShainFreeKoumokuRow)
			Me.Rows.Add(row)
		End Sub

           ''' <summary>
           ''' The array order must match the column order in InitClass: the five key columns, then
           ''' EndYmd, FreeKoumokuCode, FreeKoumokuID, RowVersion, LastUpdateUserID and
           ''' LastUpdateTime. A swapped argument lands in the wrong column or fails the type
           ''' conversion.
           ''' </summary>
           Public Overloads Function AddM_NkyShainFreeKoumokuRow(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal FreeMidashiID As Integer, ByVal StartYmd As String, ByVal EndYmd As String, ByVal FreeKoumokuCode As Integer, ByVal FreeKoumokuID As Integer, ByVal RowVersion() As Byte, ByVal LastUpdateUserID As String, ByVal LastUpdateTime As Date) As M_NkyShainFreeKoumokuRow
               Dim rowM_NkyShainFreeKoumokuRow As M_NkyShainFreeKoumokuRow = CType(Me.NewRow, M_NkyShainFreeKoumokuRow)
			rowM_NkyShainFreeKoumokuRow.ItemArray = New Object() {JimushoID, NaibuID, KanriID, FreeMidashiID, StartYmd, EndYmd, FreeKoumokuCode, FreeKoumokuID, RowVersion, LastUpdateUserID, LastUpdateTime}
               Me.Rows.Add(rowM_NkyShainFreeKoumokuRow)
               Return rowM_NkyShainFreeKoumokuRow
           End Function

           ''' <summary>
           ''' Looks up a row by the primary key declared in InitClass, passing the values in the
           ''' constraint's column order. It returns Nothing when no row matches.
           ''' </summary>
           Public Function FindByJimushoIDNaibuIDKanriIDFreeMidashiIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal FreeMidashiID As Integer, ByVal StartYmd As String) As M_NkyShainFreeKoumokuRow
               Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, KanriID, FreeMidashiID, StartYmd}), M_NkyShainFreeKoumokuRow)
           End Function

           ''' <summary>
           ''' Enumerates the rows, so For Each over the table yields DataRow objects that are
           ''' M_NkyShainFreeKoumokuRow instances.
           ''' </summary>
           Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
               Return Me.Rows.GetEnumerator
           End Function

           Public Overrides Function Clone() As DataTable
               Dim cln As M_NkyShainFreeKoumokuDataTable = CType(MyBase.Clone, M_NkyShainFreeKoumokuDataTable)
               cln.InitVars()
               Return cln
           End Function

		''' <summary>
		''' Lets the base Clone and Copy create the typed table rather than a plain DataTable.
		''' Because this path does not add columns, Clone must call InitVars afterwards.
		''' </summary>
		Protected Overrides Function CreateInstance() As DataTable
			Return New M_NkyShainFreeKoumokuDataTable
		End Function

		''' <summary>
		''' Looks up each column by name. A name missing from Columns leaves its field as Nothing,
		''' and the row properties using that column would then fail.
		''' </summary>
		Friend Sub InitVars()
			Me.columnJimushoID = Me.Columns("JimushoID")
			Me.columnNaibuID = Me.Columns("NaibuID")
			Me.columnKanriID = Me.Columns("KanriID")
			Me.columnFreeMidashiID = Me.Columns("FreeMidashiID")
			Me.columnStartYmd = Me.Columns("StartYmd")
			Me.columnEndYmd = Me.Columns("EndYmd")
			Me.columnFreeKoumokuCode = Me.Columns("FreeKoumokuCode")
			Me.columnFreeKoumokuID = Me.Columns("FreeKoumokuID")
			Me.columnRowVersion = Me.Columns("RowVersion")
			Me.columnLastUpdateUserID = Me.Columns("LastUpdateUserID")
			Me.columnLastUpdateTime = Me.Columns("LastUpdateTime")
		End Sub

		''' <summary>
		''' Creates the eleven columns in the order that AddM_NkyShainFreeKoumokuRow's ItemArray
		''' relies on.
		''' </summary>
		Private Sub InitClass()
			Me.columnJimushoID = New DataColumn("JimushoID", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnJimushoID)
			Me.columnNaibuID = New DataColumn("NaibuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnNaibuID)
			Me.columnKanriID = New DataColumn("KanriID", GetType(Integer), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnKanriID)
			Me.columnFreeMidashiID = New DataColumn("FreeMidashiID", GetType(Integer), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnFreeMidashiID)
			Me.columnStartYmd = New DataColumn("StartYmd", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnStartYmd)
			Me.columnEndYmd = New DataColumn("EndYmd", GetType(String), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnEndYmd)
			Me.columnFreeKoumokuCode = New DataColumn("FreeKoumokuCode", GetType(Integer), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnFreeKoumokuCode)
			Me.columnFreeKoumokuID = New DataColumn("FreeKoumokuID", GetType(Integer), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnFreeKoumokuID)
			Me.columnRowVersion = New DataColumn("RowVersion", GetType(Byte()), Nothing, System.Data.MappingType.Element)
			Me.Columns.Add(Me.columnRowVersion)
               Me.columnLastUpdateUserID = New DataColumn("LastUpdateUserID", GetType(String), Nothing, System.Data.MappingType.Element)
               Me.Columns.Add(Me.columnLastUpdateUserID)
               Me.columnLastUpdateTime = New DataColumn("LastUpdateTime", GetType(Date), Nothing, System.Data.MappingType.Element)
               Me.Columns.Add(Me.columnLastUpdateTime)
               ' The final True makes this unique constraint the table's primary key. That key is
               ' what Rows.Find searches, and it forbids two rows with the same five key values.
               Me.Constraints.Add(New UniqueConstraint("NkyShainFreeKoumokuDataKey1", New DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnFreeMidashiID, Me.columnStartYmd}, True))
               ' Only the five key columns reject DBNull. The other six accept it, which is why
               ' the row class offers IsXNull and SetXNull methods for just those six.
               Me.columnJimushoID.AllowDBNull = False
               Me.columnNaibuID.AllowDBNull = False
               Me.columnKanriID.AllowDBNull = False
               Me.columnFreeMidashiID.AllowDBNull = False
               Me.columnStartYmd.AllowDBNull = False
           End Sub

           ''' <summary>
           ''' The row is created detached. It joins the table only when passed to
           ''' AddM_NkyShainFreeKoumokuRow or Rows.Add, and the key columns must be filled before
           ''' then.
           ''' </summary>
           Public Function NewM_NkyShainFreeKoumokuRow() As M_NkyShainFreeKoumokuRow
               Return CType(Me.NewRow, M_NkyShainFreeKoumokuRow)
           End Function

		''' <summary>
		''' Makes every row built by this table a typed row, which the casts in Item, Find and the
		''' event relays rely on.
		''' </summary>
		Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
			Return New M_NkyShainFreeKoumokuRow(builder)
		End Function

		Protected Overrides Function GetRowType() As System.Type
			Return GetType(M_NkyShainFreeKoumokuRow)
		End Function

		''' <summary>
		''' The base handler runs first, so plain RowChanged subscribers are notified before
		''' subscribers of the typed event.
		''' </summary>
		Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanged(e)
			RaiseEvent M_NkyShainFreeKoumokuRowChanged(Me, New M_NkyShainFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyShainFreeKoumokuRow), e.Action))
		End Sub

		Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowChanging(e)
			RaiseEvent M_NkyShainFreeKoumokuRowChanging(Me, New M_NkyShainFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyShainFreeKoumokuRow), e.Action))
		End Sub

		Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleted(e)
			RaiseEvent M_NkyShainFreeKoumokuRowDeleted(Me, New M_NkyShainFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyShainFreeKoumokuRow), e.Action))
		End Sub

		Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
			MyBase.OnRowDeleting(e)
			RaiseEvent M_NkyShainFreeKoumokuRowDeleting(Me, New M_NkyShainFreeKoumokuRowChangeEvent(CType(e.Row, M_NkyShainFreeKoumokuRow), e.Action))
		End Sub

		''' <summary>
		''' Rows.Remove takes the row out of the table directly rather than marking it deleted, so
		''' no delete is left pending for a later update.
		''' </summary>
		Public Sub RemoveM_NkyShainFreeKoumokuRow(ByVal row As M_NkyShainFreeKoumokuRow)
			Me.Rows.Remove(row)
		End Sub
	End Class

	''' <summary>
	''' Typed row. Each column has an N-prefixed property that passes the raw Object, including
	''' DBNull, and a typed property that converts the value. Every access looks the column up by
	''' its name through the owning table.
	''' </summary>
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Public Class M_NkyShainFreeKoumokuRow
           Inherits DataRow

		''' <summary>
		''' Captured once at construction from the row's Table, so the property accessors do not
		''' need to cast on each call.
		''' </summary>
		Private tableM_NkyShainFreeKoumoku As M_NkyShainFreeKoumokuDataTable

		Friend Sub New(ByVal rb As DataRowBuilder)
			MyBase.New(rb)
			Me.tableM_NkyShainFreeKoumoku = CType(Me.Table, M_NkyShainFreeKoumokuDataTable)
		End Sub

           Public Property NJimushoID() As Object
               Get
                   ' Raw access: returns DBNull.Value unchanged when the column is null.
                   Return Me(Me.tableM_NkyShainFreeKoumoku.JimushoIDColumn.ColumnName)
               End Get
               Set(ByVal Value As Object)
                   Me(Me.tableM_NkyShainFreeKoumoku.JimushoIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property JimushoID() As String
               Get
                   ' The typed getters for string and integer columns pass the raw value through
                   ' NStr or NInt from the imported NullReplace module rather than casting it
                   ' directly.
                   Return NStr(Me(Me.tableM_NkyShainFreeKoumoku.JimushoIDColumn.ColumnName))
               End Get
               Set(ByVal Value As String)
                   Me(Me.tableM_NkyShainFreeKoumoku.JimushoIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property NNaibuID() As Object
               Get
                   Return Me(Me.tableM_NkyShainFreeKoumoku.NaibuIDColumn.ColumnName)
               End Get
               Set(ByVal Value As Object)
                   Me(Me.tableM_NkyShainFreeKoumoku.NaibuIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property NaibuID() As Integer
               Get
                   Return NInt(Me(Me.tableM_NkyShainFreeKoumoku.NaibuIDColumn.ColumnName))
               End Get
               Set(ByVal Value As Integer)
                   Me(Me.tableM_NkyShainFreeKoumoku.NaibuIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property NKanriID() As Object
               Get
                   Return Me(Me.tableM_NkyShainFreeKoumoku.KanriIDColumn.ColumnName)
               End Get
               Set(ByVal Value As Object)
                   Me(Me.tableM_NkyShainFreeKoumoku.KanriIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property KanriID() As Integer
               Get
                   Return NInt(Me(Me.tableM_NkyShainFreeKoumoku.KanriIDColumn.ColumnName))
               End Get
               Set(ByVal Value As Integer)
                   Me(Me.tableM_NkyShainFreeKoumoku.KanriIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property NFreeMidashiID() As Object
               Get
                   Return Me(Me.tableM_NkyShainFreeKoumoku.FreeMidashiIDColumn.ColumnName)
               End Get
               Set(ByVal Value As Object)
                   Me(Me.tableM_NkyShainFreeKoumoku.FreeMidashiIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property FreeMidashiID() As Integer
               Get
                   Return NInt(Me(Me.tableM_NkyShainFreeKoumoku.FreeMidashiIDColumn.ColumnName))
               End Get
               Set(ByVal Value As Integer)
                   Me(Me.tableM_NkyShainFreeKoumoku.FreeMidashiIDColumn.ColumnName) = Value
               End Set
           End Property

           Public Property NStartYmd() As Object
               Get
                   Return Me(Me.tableM_NkyShainFreeKoumoku.StartYmdColumn.ColumnName)
               End Get
               Set(ByVal Value As Object)
                   Me(Me.tableM_NkyShainFreeKoumoku.StartYmdColumn.ColumnName) = Value
               End Set
           End Property

           Public Property StartYmd() As String
               Get
                   Return NStr(Me(Me.tableM_NkyShainFreeKoumoku.StartYmdColumn.ColumnName))
               End Get
               Set(ByVal Value As String)
                   Me(Me.tableM_NkyShainFreeKoumoku.StartYmdColumn.ColumnName) = Value
               End Set
           End Property

		Public Property NEndYmd() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName) = value
			End Set
		End Property

		''' <summary>
		''' The Try around NStr only turns an InvalidCastException into a StrongTypingException. The
		''' same pattern repeats for the remaining non-key typed getters.
		''' </summary>
		Public Property EndYmd() As String
			Get
				Try
					Return NStr(Me(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName))
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As String)
				Me(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName) = value
			End Set
		End Property

		Public Property NFreeKoumokuCode() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = value
			End Set
		End Property

		Public Property FreeKoumokuCode() As Integer
			Get
				Try
					Return NInt(Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName))
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As Integer)
				Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = value
			End Set
		End Property

		Public Property NFreeKoumokuID() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = value
			End Set
		End Property

		Public Property FreeKoumokuID() As Integer
			Get
				Try
					Return NInt(Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName))
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As Integer)
				Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = value
			End Set
		End Property

		Public Property NRowVersion() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName) = value
			End Set
		End Property

		Public Property RowVersion() As Byte()
			Get
				Try
					' A direct CType of DBNull.Value to Byte() raises InvalidCastException, which
					' is rethrown as StrongTypingException. Callers should check IsRowVersionNull
					' first.
					Return CType(Me(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName), Byte())
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As Byte())
				Me(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName) = value
			End Set
		End Property

		Public Property NLastUpdateUserID() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = value
			End Set
		End Property

		Public Property LastUpdateUserID() As String
			Get
				Try
					Return NStr(Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName))
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As String)
				Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = value
			End Set
		End Property

		Public Property NLastUpdateTime() As Object
			Get
				Return Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName)
			End Get
			Set(ByVal value As Object)
				Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName) = value
			End Set
		End Property

		Public Property LastUpdateTime() As Date
			Get
				Try
					' CDate of DBNull.Value raises InvalidCastException, so a null LastUpdateTime
					' surfaces as a StrongTypingException; IsLastUpdateTimeNull avoids this.
					Return CDate(Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName))
				Catch e As InvalidCastException
					Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
				End Try
			End Get
			Set(ByVal value As Date)
				Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName) = value
			End Set
		End Property

		''' <summary>
		''' Tests the column for DBNull without converting it, so it never throws the way the typed
		''' getter can.
		''' </summary>
		Public Function IsEndYmdNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName)
		End Function

		''' <summary>
		''' Writes DBNull.Value directly, the only typed way to clear this column, since the string
		''' setter takes a String.
		''' </summary>
		Public Sub SetEndYmdNull()
			Me(Me.tableM_NkyShainFreeKoumoku.EndYmdColumn.ColumnName) = System.Convert.DBNull
		End Sub

		Public Function IsFreeKoumokuCodeNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName)
		End Function

		Public Sub SetFreeKoumokuCodeNull()
			Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuCodeColumn.ColumnName) = System.Convert.DBNull
		End Sub

		Public Function IsFreeKoumokuIDNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName)
		End Function

		Public Sub SetFreeKoumokuIDNull()
			Me(Me.tableM_NkyShainFreeKoumoku.FreeKoumokuIDColumn.ColumnName) = System.Convert.DBNull
		End Sub

		Public Function IsRowVersionNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName)
		End Function

		Public Sub SetRowVersionNull()
			Me(Me.tableM_NkyShainFreeKoumoku.RowVersionColumn.ColumnName) = System.Convert.DBNull
		End Sub

		Public Function IsLastUpdateUserIDNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName)
		End Function

		Public Sub SetLastUpdateUserIDNull()
			Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateUserIDColumn.ColumnName) = System.Convert.DBNull
		End Sub

		Public Function IsLastUpdateTimeNull() As Boolean
			Return Me.IsNull(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName)
		End Function

		Public Sub SetLastUpdateTimeNull()
			Me(Me.tableM_NkyShainFreeKoumoku.LastUpdateTimeColumn.ColumnName) = System.Convert.DBNull
		End Sub
	End Class

	''' <summary>
	''' Argument passed to the four typed row events; it holds the row and the action and offers no
	''' way to change them afterwards.
	''' </summary>
	<Global.System.Diagnostics.DebuggerStepThrough()> _
	Public Class M_NkyShainFreeKoumokuRowChangeEvent
		Inherits EventArgs

		Private eventRow As M_NkyShainFreeKoumokuRow
		Private eventAction As DataRowAction

		Public Sub New(ByVal row As M_NkyShainFreeKoumokuRow, ByVal action As DataRowAction)
			MyBase.New()
			Me.eventRow = row
			Me.eventAction = action
		End Sub

		Public ReadOnly Property Row() As M_NkyShainFreeKoumokuRow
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
	''' Signature shared by all four typed row events of the table.
	''' </summary>
	Public Delegate Sub M_NkyShainFreeKoumokuRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainFreeKoumokuRowChangeEvent)
End Class

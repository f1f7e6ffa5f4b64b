' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Namespace Global.Jalnorex.Ixvorio.Ralbedor.Data

    Partial Public Class RalbedorDataIkoESKTITBL2Data
        ''' <summary>
        ''' Typed handle on the one table this DataSet holds. InitClass sets it during construction
        ''' and InitVars sets it again by name after Clone, so it refers to the table in this
        ''' instance's own Tables collection, or is Nothing when no table named ESKTITBL2 is
        ''' present.
        ''' </summary>
        Private tableESKTITBL2 As ESKTITBL2DataTable

        ''' <summary>
        ''' Builds a DataSet that holds one empty ESKTITBL2 table. Callers read that table through
        ''' the ESKTITBL2 property and reach its typed rows through the table's indexer and row
        ''' factory.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' BeginInit and EndInit bracket InitClass, so the table is created and added while the
            ' DataSet is in its initializing state rather than one step at a time.
            Me.BeginInit()
            ' InitClass must run before any caller reads ESKTITBL2; until it has run, the typed
            ' field is Nothing and the property returns Nothing.
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Returns the cached field instead of looking up Tables("ESKTITBL2") on each call. If a
        ''' caller removes or replaces the table directly in Tables, this property keeps returning
        ''' the old object until InitVars runs again.
        ''' </summary>
        Public ReadOnly Property ESKTITBL2() As ESKTITBL2DataTable
            Get
                Return Me.tableESKTITBL2
            End Get
        End Property

        ''' <summary>
        ''' DataSet.Clone copies the schema (tables and columns) but no rows. The base call builds
        ''' an instance of this same derived type, which is why the CType to
        ''' RalbedorDataIkoESKTITBL2Data succeeds.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataSet
            ' After the base copy, the clone's private field still holds whatever the clone's own
            ' construction left there, not necessarily the table that now sits in the clone's
            ' Tables collection.
            Dim cln As RalbedorDataIkoESKTITBL2Data = CType(MyBase.Clone(), RalbedorDataIkoESKTITBL2Data)
            ' Binds the clone's typed table field, and through it every typed column field, to the
            ' objects the clone actually holds. Without this call, cln.ESKTITBL2 and its column
            ' accessors could point at objects that are not in cln.Tables.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Sets the typed table field again by name, then has the table set its own column fields
        ''' again. Clone calls it, and because it is Friend only code in this assembly can trigger a
        ''' rebind.
        ''' </summary>
        Friend Sub InitVars()
            ' Tables("ESKTITBL2") returns Nothing when no table of that name exists, and CType of
            ' Nothing stays Nothing without throwing. A table of that name that is a plain
            ' DataTable rather than an ESKTITBL2DataTable makes CType throw InvalidCastException.
            Me.tableESKTITBL2 = CType(MyBase.Tables("ESKTITBL2"), ESKTITBL2DataTable)
            ' This guard covers the missing-table case: the field stays Nothing and no column
            ' rebinding is tried, so the ESKTITBL2 property simply returns Nothing.
            If Me.tableESKTITBL2 IsNot Nothing Then
                ' Column fields are also bound by name, so after a Clone the typed column
                ' accessors of the cloned table return the clone's DataColumn objects, not those
                ' of the source DataSet.
                Me.tableESKTITBL2.InitVars()
            End If
        End Sub

        ''' <summary>
        ''' Called only from the constructor. It names the DataSet, creates the table and registers
        ''' it, so the typed field and the Tables collection hold the same table object.
        ''' </summary>
        Private Sub InitClass()
            ' DataSetName is, for example, the root element name when the DataSet is written as
            ' XML, so changing this string changes the XML that WriteXml produces.
            Me.DataSetName = "RalbedorDataIkoESKTITBL2Data"
            ' The table constructor sets TableName to ESKTITBL2, which is the exact name InitVars
            ' later uses to find this table again after a Clone.
            Me.tableESKTITBL2 = New ESKTITBL2DataTable()
            ' Adding the table to Tables makes it part of this DataSet. A table that is created
            ' but not added would be missing from Tables, and after a Clone InitVars would not
            ' find it.
            MyBase.Tables.Add(Me.tableESKTITBL2)
        End Sub

        ''' <summary>
        ''' Signature shared by the four typed row events of ESKTITBL2DataTable. The argument
        ''' carries the row already typed as ESKTITBL2Row plus its DataRowAction, so handlers need
        ''' no cast from DataRow.
        ''' </summary>
        Public Delegate Sub ESKTITBL2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESKTITBL2RowChangeEvent)

        Partial Public Class ESKTITBL2DataTable
            ''' <summary>
            ''' InitVars fills each column field by looking up its exact column name. A name missing
            ''' from Columns leaves the field Nothing, so its accessor returns Nothing and any row
            ''' property that indexes with it then fails.
            ''' </summary>
            Private columnJimushoID As Global.System.Data.DataColumn

            ''' <summary>
            ''' NaibuID is the only column whose row property is typed Integer; the row reads it
            ''' through NullReplace.NInt rather than NStr.
            ''' </summary>
            Private columnNaibuID As Global.System.Data.DataColumn

            ''' <summary>
            ''' First of 17 numbered TEATE sets. Each set holds four fields in the fixed order
            ''' MIDASHI, KOHEN, HUGO, KAKU, so sets 1 to 17 give 68 fields, and the same order is
            ''' kept in the accessors, in InitVars and in the row properties.
            ''' </summary>
            Private columnTEATE_MIDASHI1 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN1 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO1 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU1 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 2. Its names differ from set 1 only by the trailing number, so InitVars
            ''' binds these four fields from TEATE_MIDASHI2, TEATE_KOHEN2, TEATE_HUGO2 and
            ''' TEATE_KAKU2.
            ''' </summary>
            Private columnTEATE_MIDASHI2 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN2 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO2 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU2 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 3, bound from the names ending in 3; the field order within the set
            ''' matches set 1.
            ''' </summary>
            Private columnTEATE_MIDASHI3 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN3 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO3 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU3 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 4. Its fields are reached only through the TEATE_*4Column accessors and
            ''' are used by the TEATE_*4 row properties.
            ''' </summary>
            Private columnTEATE_MIDASHI4 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN4 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO4 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU4 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 5, the same four-field layout, bound by InitVars from names ending in 5.
            ''' </summary>
            Private columnTEATE_MIDASHI5 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN5 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO5 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU5 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 6. A typo in one of these names in InitVars would leave just that field
            ''' Nothing, while the other three of the set would still bind.
            ''' </summary>
            Private columnTEATE_MIDASHI6 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN6 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO6 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU6 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 7, laid out like set 1 and read by the TEATE_*7 row properties.
            ''' </summary>
            Private columnTEATE_MIDASHI7 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN7 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO7 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU7 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 8; these four fields are bound by the InitVars lines that use the names
            ''' ending in 8.
            ''' </summary>
            Private columnTEATE_MIDASHI8 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN8 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO8 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU8 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 9, keeping the same MIDASHI, KOHEN, HUGO, KAKU order.
            ''' </summary>
            Private columnTEATE_MIDASHI9 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN9 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO9 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU9 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 10. The number is part of the column name, so TEATE_MIDASHI10 is a
            ''' separate lookup from TEATE_MIDASHI1 and the two never collide.
            ''' </summary>
            Private columnTEATE_MIDASHI10 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN10 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO10 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU10 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 11, bound from the names ending in 11.
            ''' </summary>
            Private columnTEATE_MIDASHI11 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN11 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO11 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU11 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 12, with the same four-field layout as the earlier sets.
            ''' </summary>
            Private columnTEATE_MIDASHI12 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN12 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO12 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU12 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 13; these fields back the TEATE_*13Column accessors.
            ''' </summary>
            Private columnTEATE_MIDASHI13 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN13 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO13 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU13 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 14, bound by InitVars from the names ending in 14.
            ''' </summary>
            Private columnTEATE_MIDASHI14 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN14 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO14 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU14 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 15, laid out like set 1.
            ''' </summary>
            Private columnTEATE_MIDASHI15 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN15 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO15 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU15 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 16, read by the TEATE_*16 row properties.
            ''' </summary>
            Private columnTEATE_MIDASHI16 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN16 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO16 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU16 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE set 17, the last TEATE set; it shares its number with TEATE_ZANGYOKBN17 and
            ''' KOYOKBN17, which also stop at 17.
            ''' </summary>
            Private columnTEATE_MIDASHI17 As Global.System.Data.DataColumn

            Private columnTEATE_KOHEN17 As Global.System.Data.DataColumn

            Private columnTEATE_HUGO17 As Global.System.Data.DataColumn

            Private columnTEATE_KAKU17 As Global.System.Data.DataColumn

            ''' <summary>
            ''' First of 20 KOJO sets. They use the same MIDASHI, KOHEN, HUGO, KAKU order as the
            ''' TEATE sets but run to 20 instead of 17, giving 80 fields.
            ''' </summary>
            Private columnKOJO_MIDASHI1 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN1 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO1 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU1 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 2, bound from the names ending in 2 with the KOJO_ prefix. TEATE set 2 is a
            ''' separate group of four columns, because the prefix is part of each name.
            ''' </summary>
            Private columnKOJO_MIDASHI2 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN2 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO2 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU2 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 3, with the same four-field layout as KOJO set 1.
            ''' </summary>
            Private columnKOJO_MIDASHI3 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN3 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO3 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU3 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 4; these fields back the KOJO_*4Column accessors.
            ''' </summary>
            Private columnKOJO_MIDASHI4 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN4 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO4 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU4 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 5, bound by InitVars from the names ending in 5.
            ''' </summary>
            Private columnKOJO_MIDASHI5 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN5 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO5 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU5 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 6, laid out like KOJO set 1.
            ''' </summary>
            Private columnKOJO_MIDASHI6 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN6 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO6 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU6 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 7, read by the KOJO_*7 row properties.
            ''' </summary>
            Private columnKOJO_MIDASHI7 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN7 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO7 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU7 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 8, keeping the same field order.
            ''' </summary>
            Private columnKOJO_MIDASHI8 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN8 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO8 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU8 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 9, bound from the names ending in 9.
            ''' </summary>
            Private columnKOJO_MIDASHI9 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN9 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO9 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU9 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 10. KOJO_MIDASHI10 is its own name lookup, distinct from KOJO_MIDASHI1.
            ''' </summary>
            Private columnKOJO_MIDASHI10 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN10 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO10 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU10 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 11, with the same four-field layout.
            ''' </summary>
            Private columnKOJO_MIDASHI11 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN11 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO11 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU11 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 12, bound from the names ending in 12.
            ''' </summary>
            Private columnKOJO_MIDASHI12 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN12 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO12 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU12 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 13; these fields back the KOJO_*13Column accessors.
            ''' </summary>
            Private columnKOJO_MIDASHI13 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN13 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO13 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU13 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 14, laid out like KOJO set 1.
            ''' </summary>
            Private columnKOJO_MIDASHI14 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN14 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO14 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU14 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 15, read by the KOJO_*15 row properties.
            ''' </summary>
            Private columnKOJO_MIDASHI15 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN15 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO15 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU15 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 16, bound from the names ending in 16.
            ''' </summary>
            Private columnKOJO_MIDASHI16 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN16 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO16 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU16 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 17, the last KOJO set whose number is also used by a TEATE set.
            ''' </summary>
            Private columnKOJO_MIDASHI17 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN17 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO17 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU17 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 18. From here to set 20 there is no TEATE set with the same number, because
            ''' TEATE stops at 17.
            ''' </summary>
            Private columnKOJO_MIDASHI18 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN18 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO18 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU18 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 19, with the same four-field layout.
            ''' </summary>
            Private columnKOJO_MIDASHI19 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN19 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO19 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU19 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOJO set 20, the last numbered KOJO set: 20 sets of 4 give the 80 KOJO fields.
            ''' </summary>
            Private columnKOJO_MIDASHI20 As Global.System.Data.DataColumn

            Private columnKOJO_KOHEN20 As Global.System.Data.DataColumn

            Private columnKOJO_HUGO20 As Global.System.Data.DataColumn

            Private columnKOJO_KAKU20 As Global.System.Data.DataColumn

            ''' <summary>
            ''' DAMY1 comes between the KOJO block and the TEATE_ZANGYOKBN block in the fields, the
            ''' accessors, InitVars and the row properties alike.
            ''' </summary>
            Private columnDAMY1 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE_ZANGYOKBN1 to TEATE_ZANGYOKBN17 are one field per number, over the same 1 to
            ''' 17 range as the TEATE sets, instead of four fields per number.
            ''' </summary>
            Private columnTEATE_ZANGYOKBN1 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN2 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN3 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN4 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN5 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN6 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN7 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN8 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN9 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE_ZANGYOKBN10 is a separate name from TEATE_ZANGYOKBN1, so each of the 17 fields
            ''' binds on its own.
            ''' </summary>
            Private columnTEATE_ZANGYOKBN10 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN11 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN12 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN13 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN14 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN15 As Global.System.Data.DataColumn

            Private columnTEATE_ZANGYOKBN16 As Global.System.Data.DataColumn

            ''' <summary>
            ''' TEATE_ZANGYOKBN17 ends this block of 17 single fields.
            ''' </summary>
            Private columnTEATE_ZANGYOKBN17 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOYOKBN1 to KOYOKBN17 are another block of single fields over the range 1 to 17, in
            ''' the same layout as the TEATE_ZANGYOKBN block.
            ''' </summary>
            Private columnKOYOKBN1 As Global.System.Data.DataColumn

            Private columnKOYOKBN2 As Global.System.Data.DataColumn

            Private columnKOYOKBN3 As Global.System.Data.DataColumn

            Private columnKOYOKBN4 As Global.System.Data.DataColumn

            Private columnKOYOKBN5 As Global.System.Data.DataColumn

            Private columnKOYOKBN6 As Global.System.Data.DataColumn

            Private columnKOYOKBN7 As Global.System.Data.DataColumn

            Private columnKOYOKBN8 As Global.System.Data.DataColumn

            Private columnKOYOKBN9 As Global.System.Data.DataColumn

            Private columnKOYOKBN10 As Global.System.Data.DataColumn

            Private columnKOYOKBN11 As Global.System.Data.DataColumn

            Private columnKOYOKBN12 As Global.System.Data.DataColumn

            Private columnKOYOKBN13 As Global.System.Data.DataColumn

            Private columnKOYOKBN14 As Global.System.Data.DataColumn

            Private columnKOYOKBN15 As Global.System.Data.DataColumn

            Private columnKOYOKBN16 As Global.System.Data.DataColumn

            ''' <summary>
            ''' KOYOKBN17 ends the KOYOKBN block; DAMY2 and DAMY3 follow it.
            ''' </summary>
            Private columnKOYOKBN17 As Global.System.Data.DataColumn

            ''' <summary>
            ''' DAMY2 and DAMY3 sit after the KOYOKBN block, in the same place in every listing in
            ''' this file.
            ''' </summary>
            Private columnDAMY2 As Global.System.Data.DataColumn

            Private columnDAMY3 As Global.System.Data.DataColumn

            ''' <summary>
            ''' RowVersion is read as Byte() by a direct cast, not through NullReplace, so a DBNull
            ''' value there makes the row property throw StrongTypingException.
            ''' </summary>
            Private columnRowVersion As Global.System.Data.DataColumn

            ''' <summary>
            ''' LastUpdateUserID is a string column read through NStr, like most columns here.
            ''' </summary>
            Private columnLastUpdateUserID As Global.System.Data.DataColumn

            ''' <summary>
            ''' LastUpdateTime is read as Date by a direct cast, so, like RowVersion, DBNull makes
            ''' the getter throw StrongTypingException.
            ''' </summary>
            Private columnLastUpdateTime As Global.System.Data.DataColumn

            ''' <summary>
            ''' Builds the typed table. Together with the DataSet's InitClass, this constructor is
            ''' how the ESKTITBL2 table comes into being.
            ''' </summary>
            Public Sub New()
                MyBase.New()
                ' TableName is set before InitClass, and the DataSet's InitVars finds this table
                ' by this exact name. Renaming it would make the DataSet's ESKTITBL2 property
                ' Nothing after a Clone.
                Me.TableName = "ESKTITBL2"
                ' BeginInit and EndInit bracket InitClass in the same way the DataSet constructor
                ' brackets its own setup.
                Me.BeginInit()
                Me.InitClass()
                Me.EndInit()
            End Sub

            ''' <summary>
            ''' Each *Column accessor returns the cached DataColumn, and the row properties use it
            ''' to index by column object rather than by name. It returns Nothing if InitVars found
            ''' no column with that name.
            ''' </summary>
            Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnJimushoID
                End Get
            End Property

            ''' <summary>
            ''' NaibuIDColumn is the column used by the Integer-typed NaibuID row property.
            ''' </summary>
            Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnNaibuID
                End Get
            End Property

            ''' <summary>
            ''' Start of the TEATE accessors, in the same set order as the fields: for each number,
            ''' MIDASHI, KOHEN, HUGO, KAKU.
            ''' </summary>
            Public ReadOnly Property TEATE_MIDASHI1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI1
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN1
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO1
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU1
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI2
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN2
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO2
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU2
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI3
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN3
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO3
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU3
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI4
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN4
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO4
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU4
                End Get
            End Property

            ''' <summary>
            ''' TEATE set 5 accessors; callers outside the row class can use them, for example to
            ''' pass a DataColumn to Select or Compute expressions or to a view sort.
            ''' </summary>
            Public ReadOnly Property TEATE_MIDASHI5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI5
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN5
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO5
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU5
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI6
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN6
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO6
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU6
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI7
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN7
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO7
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU7
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI8
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN8
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO8
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU8
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI9
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN9
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO9
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU9
                End Get
            End Property

            ''' <summary>
            ''' TEATE set 10 accessors, each returning the field that InitVars bound from the name
            ''' ending in 10.
            ''' </summary>
            Public ReadOnly Property TEATE_MIDASHI10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI10
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN10
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO10
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU10
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI11
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN11
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO11
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU11
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI12
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN12
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO12
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU12
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI13
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN13
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO13
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU13
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI14
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN14
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO14
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU14
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI15
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN15
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO15
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU15
                End Get
            End Property

            Public ReadOnly Property TEATE_MIDASHI16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI16
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN16
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO16
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU16
                End Get
            End Property

            ''' <summary>
            ''' TEATE set 17 accessors, the last of the 68 TEATE column accessors.
            ''' </summary>
            Public ReadOnly Property TEATE_MIDASHI17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_MIDASHI17
                End Get
            End Property

            Public ReadOnly Property TEATE_KOHEN17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KOHEN17
                End Get
            End Property

            Public ReadOnly Property TEATE_HUGO17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_HUGO17
                End Get
            End Property

            Public ReadOnly Property TEATE_KAKU17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_KAKU17
                End Get
            End Property

            ''' <summary>
            ''' Start of the KOJO accessors, 80 in all, in the same order as their fields.
            ''' </summary>
            Public ReadOnly Property KOJO_MIDASHI1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI1
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN1
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO1
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU1
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI2
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN2
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO2
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU2
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI3
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN3
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO3
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU3
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI4
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN4
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO4
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU4
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI5
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN5
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO5
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU5
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI6
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN6
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO6
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU6
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI7
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN7
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO7
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU7
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI8
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN8
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO8
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU8
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI9
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN9
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO9
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU9
                End Get
            End Property

            ''' <summary>
            ''' KOJO set 10 accessors, returning the fields bound from the KOJO_*10 names.
            ''' </summary>
            Public ReadOnly Property KOJO_MIDASHI10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI10
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN10
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO10
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU10
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI11
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN11
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO11
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU11
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI12
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN12
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO12
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU12
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI13
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN13
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO13
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU13
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI14
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN14
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO14
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU14
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI15
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN15
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO15
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU15
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI16
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN16
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO16
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU16
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI17
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN17
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO17
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU17
                End Get
            End Property

            ''' <summary>
            ''' KOJO set 18 accessors. From here to set 20 there is no matching TEATE number.
            ''' </summary>
            Public ReadOnly Property KOJO_MIDASHI18Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI18
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN18Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN18
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO18Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO18
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU18Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU18
                End Get
            End Property

            Public ReadOnly Property KOJO_MIDASHI19Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI19
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN19Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN19
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO19Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO19
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU19Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU19
                End Get
            End Property

            ''' <summary>
            ''' KOJO set 20 accessors, the last of the KOJO block.
            ''' </summary>
            Public ReadOnly Property KOJO_MIDASHI20Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_MIDASHI20
                End Get
            End Property

            Public ReadOnly Property KOJO_KOHEN20Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KOHEN20
                End Get
            End Property

            Public ReadOnly Property KOJO_HUGO20Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_HUGO20
                End Get
            End Property

            Public ReadOnly Property KOJO_KAKU20Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOJO_KAKU20
                End Get
            End Property

            ''' <summary>
            ''' DAMY1Column returns the field bound from the name DAMY1.
            ''' </summary>
            Public ReadOnly Property DAMY1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDAMY1
                End Get
            End Property

            ''' <summary>
            ''' Start of the 17 TEATE_ZANGYOKBN accessors, one per number.
            ''' </summary>
            Public ReadOnly Property TEATE_ZANGYOKBN1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN1
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN2
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN3
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN4
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN5
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN6
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN7
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN8
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN9
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN10
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN11
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN12
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN13
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN14
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN15
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN16
                End Get
            End Property

            Public ReadOnly Property TEATE_ZANGYOKBN17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnTEATE_ZANGYOKBN17
                End Get
            End Property

            ''' <summary>
            ''' Start of the 17 KOYOKBN accessors, one per number.
            ''' </summary>
            Public ReadOnly Property KOYOKBN1Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN1
                End Get
            End Property

            Public ReadOnly Property KOYOKBN2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN2
                End Get
            End Property

            Public ReadOnly Property KOYOKBN3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN3
                End Get
            End Property

            Public ReadOnly Property KOYOKBN4Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN4
                End Get
            End Property

            Public ReadOnly Property KOYOKBN5Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN5
                End Get
            End Property

            Public ReadOnly Property KOYOKBN6Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN6
                End Get
            End Property

            Public ReadOnly Property KOYOKBN7Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN7
                End Get
            End Property

            Public ReadOnly Property KOYOKBN8Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN8
                End Get
            End Property

            Public ReadOnly Property KOYOKBN9Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN9
                End Get
            End Property

            Public ReadOnly Property KOYOKBN10Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN10
                End Get
            End Property

            Public ReadOnly Property KOYOKBN11Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN11
                End Get
            End Property

            Public ReadOnly Property KOYOKBN12Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN12
                End Get
            End Property

            Public ReadOnly Property KOYOKBN13Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN13
                End Get
            End Property

            Public ReadOnly Property KOYOKBN14Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN14
                End Get
            End Property

            Public ReadOnly Property KOYOKBN15Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN15
                End Get
            End Property

            Public ReadOnly Property KOYOKBN16Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN16
                End Get
            End Property

            Public ReadOnly Property KOYOKBN17Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnKOYOKBN17
                End Get
            End Property

            ''' <summary>
            ''' DAMY2Column and DAMY3Column follow the KOYOKBN accessors.
            ''' </summary>
            Public ReadOnly Property DAMY2Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDAMY2
                End Get
            End Property

            Public ReadOnly Property DAMY3Column() As Global.System.Data.DataColumn
                Get
                    Return Me.columnDAMY3
                End Get
            End Property

            ''' <summary>
            ''' RowVersionColumn can be used with IsNull on a row before reading the RowVersion
            ''' property, which throws when the value is DBNull.
            ''' </summary>
            Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnRowVersion
                End Get
            End Property

            Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLastUpdateUserID
                End Get
            End Property

            ''' <summary>
            ''' LastUpdateTimeColumn likewise lets a caller test for DBNull before the Date getter
            ''' would throw.
            ''' </summary>
            Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
                Get
                    Return Me.columnLastUpdateTime
                End Get
            End Property

            ''' <summary>
            ''' Browsable(False) hides Count from designers and property grids.
            ''' </summary>
            <Global.System.ComponentModel.Browsable(False)>
            Public ReadOnly Property Count() As Integer
                Get
                    ' Rows.Count includes rows marked Deleted until AcceptChanges removes them;
                    ' for example, 3 rows with one deleted still count as 3.
                    Return Me.Rows.Count
                End Get
            End Property

            ''' <summary>
            ''' Typed, zero-based access to Rows. With 3 rows, indexes 0 to 2 are valid, and Item(3)
            ''' throws IndexOutOfRangeException from the row collection.
            ''' </summary>
            Default Public ReadOnly Property Item(ByVal index As Integer) As ESKTITBL2Row
                Get
                    ' The cast holds for every row this table builds, because NewRowFromBuilder
                    ' only produces ESKTITBL2Row objects.
                    Return CType(Me.Rows(index), ESKTITBL2Row)
                End Get
            End Property

            ''' <summary>
            ''' Raised from OnRowChanging after the base handler, that is, after the untyped
            ''' RowChanging event has run.
            ''' </summary>
            Public Event ESKTITBL2RowChanging As ESKTITBL2RowChangeEventHandler

            ''' <summary>
            ''' Raised from OnRowChanged once a change, add or commit has been applied to a row.
            ''' </summary>
            Public Event ESKTITBL2RowChanged As ESKTITBL2RowChangeEventHandler

            ''' <summary>
            ''' Raised from OnRowDeleting when Delete is called on a row, before the row is marked
            ''' Deleted.
            ''' </summary>
            Public Event ESKTITBL2RowDeleting As ESKTITBL2RowChangeEventHandler

            ''' <summary>
            ''' Raised from OnRowDeleted after the row has been marked Deleted.
            ''' </summary>
            Public Event ESKTITBL2RowDeleted As ESKTITBL2RowChangeEventHandler

            ''' <summary>
            ''' Attaches a row built by NewESKTITBL2Row, and its RowState becomes Added. Adding a
            ''' row that already belongs to a table throws ArgumentException.
            ''' </summary>
            Public Overloads Sub AddESKTITBL2Row(ByVal row As ESKTITBL2Row)
                Me.Rows.Add(row)
            End Sub

            ''' <summary>
            ''' Enumerates the underlying DataRowCollection. The items are DataRow references, which
            ''' for rows built here are ESKTITBL2Row, so For Each with an ESKTITBL2Row loop variable
            ''' casts each one.
            ''' </summary>
            Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
                Return Me.Rows.GetEnumerator()
            End Function

            ''' <summary>
            ''' DataTable.Clone copies only the schema, no rows. The base call builds the new object
            ''' through CreateInstance, which is why the CType to ESKTITBL2DataTable succeeds.
            ''' </summary>
            Public Overrides Function Clone() As Global.System.Data.DataTable
                Dim cln As ESKTITBL2DataTable = CType(MyBase.Clone(), ESKTITBL2DataTable)
                ' Binds the clone's column fields to the clone's own DataColumn objects; otherwise
                ' its accessors could return columns that are not in the clone.
                cln.InitVars()
                Return cln
            End Function

            ''' <summary>
            ''' DataTable.Clone and Copy call this to get a fresh instance of the derived type.
            ''' Returning a plain DataTable here would make the CType in Clone throw.
            ''' </summary>
            Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
                Return New ESKTITBL2DataTable()
            End Function

            ''' <summary>
            ''' Binds all 190 column fields by exact name, in the same order as the fields are
            ''' declared. It is Friend so that the DataSet's InitVars can call it after a DataSet
            ''' Clone.
            ''' </summary>
            Friend Sub InitVars()
                ' The Columns indexer with a name returns Nothing when no column has that name, so
                ' a missing column leaves its field Nothing without an exception.
                Me.columnJimushoID = MyBase.Columns("JimushoID")
                Me.columnNaibuID = MyBase.Columns("NaibuID")
                ' TEATE sets are bound four names at a time, for 1 through 17; for example, set 1
                ' is TEATE_MIDASHI1, TEATE_KOHEN1, TEATE_HUGO1, TEATE_KAKU1.
                Me.columnTEATE_MIDASHI1 = MyBase.Columns("TEATE_MIDASHI1")
                Me.columnTEATE_KOHEN1 = MyBase.Columns("TEATE_KOHEN1")
                Me.columnTEATE_HUGO1 = MyBase.Columns("TEATE_HUGO1")
                Me.columnTEATE_KAKU1 = MyBase.Columns("TEATE_KAKU1")
                Me.columnTEATE_MIDASHI2 = MyBase.Columns("TEATE_MIDASHI2")
                Me.columnTEATE_KOHEN2 = MyBase.Columns("TEATE_KOHEN2")
                Me.columnTEATE_HUGO2 = MyBase.Columns("TEATE_HUGO2")
                Me.columnTEATE_KAKU2 = MyBase.Columns("TEATE_KAKU2")
                Me.columnTEATE_MIDASHI3 = MyBase.Columns("TEATE_MIDASHI3")
                Me.columnTEATE_KOHEN3 = MyBase.Columns("TEATE_KOHEN3")
                Me.columnTEATE_HUGO3 = MyBase.Columns("TEATE_HUGO3")
                Me.columnTEATE_KAKU3 = MyBase.Columns("TEATE_KAKU3")
                Me.columnTEATE_MIDASHI4 = MyBase.Columns("TEATE_MIDASHI4")
                Me.columnTEATE_KOHEN4 = MyBase.Columns("TEATE_KOHEN4")
                Me.columnTEATE_HUGO4 = MyBase.Columns("TEATE_HUGO4")
                Me.columnTEATE_KAKU4 = MyBase.Columns("TEATE_KAKU4")
                Me.columnTEATE_MIDASHI5 = MyBase.Columns("TEATE_MIDASHI5")
                Me.columnTEATE_KOHEN5 = MyBase.Columns("TEATE_KOHEN5")
                Me.columnTEATE_HUGO5 = MyBase.Columns("TEATE_HUGO5")
                Me.columnTEATE_KAKU5 = MyBase.Columns("TEATE_KAKU5")
                Me.columnTEATE_MIDASHI6 = MyBase.Columns("TEATE_MIDASHI6")
                Me.columnTEATE_KOHEN6 = MyBase.Columns("TEATE_KOHEN6")
                Me.columnTEATE_HUGO6 = MyBase.Columns("TEATE_HUGO6")
                Me.columnTEATE_KAKU6 = MyBase.Columns("TEATE_KAKU6")
                Me.columnTEATE_MIDASHI7 = MyBase.Columns("TEATE_MIDASHI7")
                Me.columnTEATE_KOHEN7 = MyBase.Columns("TEATE_KOHEN7")
                Me.columnTEATE_HUGO7 = MyBase.Columns("TEATE_HUGO7")
                Me.columnTEATE_KAKU7 = MyBase.Columns("TEATE_KAKU7")
                Me.columnTEATE_MIDASHI8 = MyBase.Columns("TEATE_MIDASHI8")
                Me.columnTEATE_KOHEN8 = MyBase.Columns("TEATE_KOHEN8")
                Me.columnTEATE_HUGO8 = MyBase.Columns("TEATE_HUGO8")
                Me.columnTEATE_KAKU8 = MyBase.Columns("TEATE_KAKU8")
                Me.columnTEATE_MIDASHI9 = MyBase.Columns("TEATE_MIDASHI9")
                Me.columnTEATE_KOHEN9 = MyBase.Columns("TEATE_KOHEN9")
                Me.columnTEATE_HUGO9 = MyBase.Columns("TEATE_HUGO9")
                Me.columnTEATE_KAKU9 = MyBase.Columns("TEATE_KAKU9")
                ' TEATE set 10 starts here; its names end in 10, not 1, so they bind separately
                ' from set 1.
                Me.columnTEATE_MIDASHI10 = MyBase.Columns("TEATE_MIDASHI10")
                Me.columnTEATE_KOHEN10 = MyBase.Columns("TEATE_KOHEN10")
                Me.columnTEATE_HUGO10 = MyBase.Columns("TEATE_HUGO10")
                Me.columnTEATE_KAKU10 = MyBase.Columns("TEATE_KAKU10")
                Me.columnTEATE_MIDASHI11 = MyBase.Columns("TEATE_MIDASHI11")
                Me.columnTEATE_KOHEN11 = MyBase.Columns("TEATE_KOHEN11")
                Me.columnTEATE_HUGO11 = MyBase.Columns("TEATE_HUGO11")
                Me.columnTEATE_KAKU11 = MyBase.Columns("TEATE_KAKU11")
                Me.columnTEATE_MIDASHI12 = MyBase.Columns("TEATE_MIDASHI12")
                Me.columnTEATE_KOHEN12 = MyBase.Columns("TEATE_KOHEN12")
                Me.columnTEATE_HUGO12 = MyBase.Columns("TEATE_HUGO12")
                Me.columnTEATE_KAKU12 = MyBase.Columns("TEATE_KAKU12")
                Me.columnTEATE_MIDASHI13 = MyBase.Columns("TEATE_MIDASHI13")
                Me.columnTEATE_KOHEN13 = MyBase.Columns("TEATE_KOHEN13")
                Me.columnTEATE_HUGO13 = MyBase.Columns("TEATE_HUGO13")
                Me.columnTEATE_KAKU13 = MyBase.Columns("TEATE_KAKU13")
                Me.columnTEATE_MIDASHI14 = MyBase.Columns("TEATE_MIDASHI14")
                Me.columnTEATE_KOHEN14 = MyBase.Columns("TEATE_KOHEN14")
                Me.columnTEATE_HUGO14 = MyBase.Columns("TEATE_HUGO14")
                Me.columnTEATE_KAKU14 = MyBase.Columns("TEATE_KAKU14")
                Me.columnTEATE_MIDASHI15 = MyBase.Columns("TEATE_MIDASHI15")
                Me.columnTEATE_KOHEN15 = MyBase.Columns("TEATE_KOHEN15")
                Me.columnTEATE_HUGO15 = MyBase.Columns("TEATE_HUGO15")
                Me.columnTEATE_KAKU15 = MyBase.Columns("TEATE_KAKU15")
                Me.columnTEATE_MIDASHI16 = MyBase.Columns("TEATE_MIDASHI16")
                Me.columnTEATE_KOHEN16 = MyBase.Columns("TEATE_KOHEN16")
                Me.columnTEATE_HUGO16 = MyBase.Columns("TEATE_HUGO16")
                Me.columnTEATE_KAKU16 = MyBase.Columns("TEATE_KAKU16")
                ' TEATE set 17, the last four TEATE lookups (the 68th TEATE field ends this
                ' block).
                Me.columnTEATE_MIDASHI17 = MyBase.Columns("TEATE_MIDASHI17")
                Me.columnTEATE_KOHEN17 = MyBase.Columns("TEATE_KOHEN17")
                Me.columnTEATE_HUGO17 = MyBase.Columns("TEATE_HUGO17")
                Me.columnTEATE_KAKU17 = MyBase.Columns("TEATE_KAKU17")
                ' KOJO sets are bound four names at a time, for 1 through 20, in the same MIDASHI,
                ' KOHEN, HUGO, KAKU order.
                Me.columnKOJO_MIDASHI1 = MyBase.Columns("KOJO_MIDASHI1")
                Me.columnKOJO_KOHEN1 = MyBase.Columns("KOJO_KOHEN1")
                Me.columnKOJO_HUGO1 = MyBase.Columns("KOJO_HUGO1")
                Me.columnKOJO_KAKU1 = MyBase.Columns("KOJO_KAKU1")
                Me.columnKOJO_MIDASHI2 = MyBase.Columns("KOJO_MIDASHI2")
                Me.columnKOJO_KOHEN2 = MyBase.Columns("KOJO_KOHEN2")
                Me.columnKOJO_HUGO2 = MyBase.Columns("KOJO_HUGO2")
                Me.columnKOJO_KAKU2 = MyBase.Columns("KOJO_KAKU2")
                Me.columnKOJO_MIDASHI3 = MyBase.Columns("KOJO_MIDASHI3")
                Me.columnKOJO_KOHEN3 = MyBase.Columns("KOJO_KOHEN3")
                Me.columnKOJO_HUGO3 = MyBase.Columns("KOJO_HUGO3")
                Me.columnKOJO_KAKU3 = MyBase.Columns("KOJO_KAKU3")
                Me.columnKOJO_MIDASHI4 = MyBase.Columns("KOJO_MIDASHI4")
                Me.columnKOJO_KOHEN4 = MyBase.Columns("KOJO_KOHEN4")
                Me.columnKOJO_HUGO4 = MyBase.Columns("KOJO_HUGO4")
                Me.columnKOJO_KAKU4 = MyBase.Columns("KOJO_KAKU4")
                Me.columnKOJO_MIDASHI5 = MyBase.Columns("KOJO_MIDASHI5")
                Me.columnKOJO_KOHEN5 = MyBase.Columns("KOJO_KOHEN5")
                Me.columnKOJO_HUGO5 = MyBase.Columns("KOJO_HUGO5")
                Me.columnKOJO_KAKU5 = MyBase.Columns("KOJO_KAKU5")
                Me.columnKOJO_MIDASHI6 = MyBase.Columns("KOJO_MIDASHI6")
                Me.columnKOJO_KOHEN6 = MyBase.Columns("KOJO_KOHEN6")
                Me.columnKOJO_HUGO6 = MyBase.Columns("KOJO_HUGO6")
                Me.columnKOJO_KAKU6 = MyBase.Columns("KOJO_KAKU6")
                Me.columnKOJO_MIDASHI7 = MyBase.Columns("KOJO_MIDASHI7")
                Me.columnKOJO_KOHEN7 = MyBase.Columns("KOJO_KOHEN7")
                Me.columnKOJO_HUGO7 = MyBase.Columns("KOJO_HUGO7")
                Me.columnKOJO_KAKU7 = MyBase.Columns("KOJO_KAKU7")
                Me.columnKOJO_MIDASHI8 = MyBase.Columns("KOJO_MIDASHI8")
                Me.columnKOJO_KOHEN8 = MyBase.Columns("KOJO_KOHEN8")
                Me.columnKOJO_HUGO8 = MyBase.Columns("KOJO_HUGO8")
                Me.columnKOJO_KAKU8 = MyBase.Columns("KOJO_KAKU8")
                Me.columnKOJO_MIDASHI9 = MyBase.Columns("KOJO_MIDASHI9")
                Me.columnKOJO_KOHEN9 = MyBase.Columns("KOJO_KOHEN9")
                Me.columnKOJO_HUGO9 = MyBase.Columns("KOJO_HUGO9")
                Me.columnKOJO_KAKU9 = MyBase.Columns("KOJO_KAKU9")
                Me.columnKOJO_MIDASHI10 = MyBase.Columns("KOJO_MIDASHI10")
                Me.columnKOJO_KOHEN10 = MyBase.Columns("KOJO_KOHEN10")
                Me.columnKOJO_HUGO10 = MyBase.Columns("KOJO_HUGO10")
                Me.columnKOJO_KAKU10 = MyBase.Columns("KOJO_KAKU10")
                Me.columnKOJO_MIDASHI11 = MyBase.Columns("KOJO_MIDASHI11")
                Me.columnKOJO_KOHEN11 = MyBase.Columns("KOJO_KOHEN11")
                Me.columnKOJO_HUGO11 = MyBase.Columns("KOJO_HUGO11")
                Me.columnKOJO_KAKU11 = MyBase.Columns("KOJO_KAKU11")
                Me.columnKOJO_MIDASHI12 = MyBase.Columns("KOJO_MIDASHI12")
                Me.columnKOJO_KOHEN12 = MyBase.Columns("KOJO_KOHEN12")
                Me.columnKOJO_HUGO12 = MyBase.Columns("KOJO_HUGO12")
                Me.columnKOJO_KAKU12 = MyBase.Columns("KOJO_KAKU12")
                Me.columnKOJO_MIDASHI13 = MyBase.Columns("KOJO_MIDASHI13")
                Me.columnKOJO_KOHEN13 = MyBase.Columns("KOJO_KOHEN13")
                Me.columnKOJO_HUGO13 = MyBase.Columns("KOJO_HUGO13")
                Me.columnKOJO_KAKU13 = MyBase.Columns("KOJO_KAKU13")
                Me.columnKOJO_MIDASHI14 = MyBase.Columns("KOJO_MIDASHI14")
                Me.columnKOJO_KOHEN14 = MyBase.Columns("KOJO_KOHEN14")
                Me.columnKOJO_HUGO14 = MyBase.Columns("KOJO_HUGO14")
                Me.columnKOJO_KAKU14 = MyBase.Columns("KOJO_KAKU14")
                Me.columnKOJO_MIDASHI15 = MyBase.Columns("KOJO_MIDASHI15")
                Me.columnKOJO_KOHEN15 = MyBase.Columns("KOJO_KOHEN15")
                Me.columnKOJO_HUGO15 = MyBase.Columns("KOJO_HUGO15")
                Me.columnKOJO_KAKU15 = MyBase.Columns("KOJO_KAKU15")
                Me.columnKOJO_MIDASHI16 = MyBase.Columns("KOJO_MIDASHI16")
                Me.columnKOJO_KOHEN16 = MyBase.Columns("KOJO_KOHEN16")
                Me.columnKOJO_HUGO16 = MyBase.Columns("KOJO_HUGO16")
                Me.columnKOJO_KAKU16 = MyBase.Columns("KOJO_KAKU16")
                Me.columnKOJO_MIDASHI17 = MyBase.Columns("KOJO_MIDASHI17")
                Me.columnKOJO_KOHEN17 = MyBase.Columns("KOJO_KOHEN17")
                Me.columnKOJO_HUGO17 = MyBase.Columns("KOJO_HUGO17")
                Me.columnKOJO_KAKU17 = MyBase.Columns("KOJO_KAKU17")
                ' KOJO sets 18 to 20 start here; they have no TEATE counterpart by number.
                Me.columnKOJO_MIDASHI18 = MyBase.Columns("KOJO_MIDASHI18")
                Me.columnKOJO_KOHEN18 = MyBase.Columns("KOJO_KOHEN18")
                Me.columnKOJO_HUGO18 = MyBase.Columns("KOJO_HUGO18")
                Me.columnKOJO_KAKU18 = MyBase.Columns("KOJO_KAKU18")
                Me.columnKOJO_MIDASHI19 = MyBase.Columns("KOJO_MIDASHI19")
                Me.columnKOJO_KOHEN19 = MyBase.Columns("KOJO_KOHEN19")
                Me.columnKOJO_HUGO19 = MyBase.Columns("KOJO_HUGO19")
                Me.columnKOJO_KAKU19 = MyBase.Columns("KOJO_KAKU19")
                Me.columnKOJO_MIDASHI20 = MyBase.Columns("KOJO_MIDASHI20")
                Me.columnKOJO_KOHEN20 = MyBase.Columns("KOJO_KOHEN20")
                Me.columnKOJO_HUGO20 = MyBase.Columns("KOJO_HUGO20")
                ' KOJO_KAKU20 is the last of the 80 KOJO lookups.
                Me.columnKOJO_KAKU20 = MyBase.Columns("KOJO_KAKU20")
                ' DAMY1 is bound between the KOJO and TEATE_ZANGYOKBN blocks, matching the field
                ' order.
                Me.columnDAMY1 = MyBase.Columns("DAMY1")
                ' The 17 TEATE_ZANGYOKBN lookups, one per number from 1 to 17.
                Me.columnTEATE_ZANGYOKBN1 = MyBase.Columns("TEATE_ZANGYOKBN1")
                Me.columnTEATE_ZANGYOKBN2 = MyBase.Columns("TEATE_ZANGYOKBN2")
                Me.columnTEATE_ZANGYOKBN3 = MyBase.Columns("TEATE_ZANGYOKBN3")
                Me.columnTEATE_ZANGYOKBN4 = MyBase.Columns("TEATE_ZANGYOKBN4")
                Me.columnTEATE_ZANGYOKBN5 = MyBase.Columns("TEATE_ZANGYOKBN5")
                Me.columnTEATE_ZANGYOKBN6 = MyBase.Columns("TEATE_ZANGYOKBN6")
                Me.columnTEATE_ZANGYOKBN7 = MyBase.Columns("TEATE_ZANGYOKBN7")
                Me.columnTEATE_ZANGYOKBN8 = MyBase.Columns("TEATE_ZANGYOKBN8")
                Me.columnTEATE_ZANGYOKBN9 = MyBase.Columns("TEATE_ZANGYOKBN9")
                Me.columnTEATE_ZANGYOKBN10 = MyBase.Columns("TEATE_ZANGYOKBN10")
                Me.columnTEATE_ZANGYOKBN11 = MyBase.Columns("TEATE_ZANGYOKBN11")
                Me.columnTEATE_ZANGYOKBN12 = MyBase.Columns("TEATE_ZANGYOKBN12")
                Me.columnTEATE_ZANGYOKBN13 = MyBase.Columns("TEATE_ZANGYOKBN13")
                Me.columnTEATE_ZANGYOKBN14 = MyBase.Columns("TEATE_ZANGYOKBN14")
                Me.columnTEATE_ZANGYOKBN15 = MyBase.Columns("TEATE_ZANGYOKBN15")
                Me.columnTEATE_ZANGYOKBN16 = MyBase.Columns("TEATE_ZANGYOKBN16")
                Me.columnTEATE_ZANGYOKBN17 = MyBase.Columns("TEATE_ZANGYOKBN17")
                ' The 17 KOYOKBN lookups, one per number from 1 to 17.
                Me.columnKOYOKBN1 = MyBase.Columns("KOYOKBN1")
                Me.columnKOYOKBN2 = MyBase.Columns("KOYOKBN2")
                Me.columnKOYOKBN3 = MyBase.Columns("KOYOKBN3")
                Me.columnKOYOKBN4 = MyBase.Columns("KOYOKBN4")
                Me.columnKOYOKBN5 = MyBase.Columns("KOYOKBN5")
                Me.columnKOYOKBN6 = MyBase.Columns("KOYOKBN6")
                Me.columnKOYOKBN7 = MyBase.Columns("KOYOKBN7")
                Me.columnKOYOKBN8 = MyBase.Columns("KOYOKBN8")
                Me.columnKOYOKBN9 = MyBase.Columns("KOYOKBN9")
                Me.columnKOYOKBN10 = MyBase.Columns("KOYOKBN10")
                Me.columnKOYOKBN11 = MyBase.Columns("KOYOKBN11")
                Me.columnKOYOKBN12 = MyBase.Columns("KOYOKBN12")
                Me.columnKOYOKBN13 = MyBase.Columns("KOYOKBN13")
                Me.columnKOYOKBN14 = MyBase.Columns("KOYOKBN14")
                Me.columnKOYOKBN15 = MyBase.Columns("KOYOKBN15")
                Me.columnKOYOKBN16 = MyBase.Columns("KOYOKBN16")
                Me.columnKOYOKBN17 = MyBase.Columns("KOYOKBN17")
                ' DAMY2 and DAMY3, then the three columns shared by the update-tracking
                ' properties.
                Me.columnDAMY2 = MyBase.Columns("DAMY2")
                Me.columnDAMY3 = MyBase.Columns("DAMY3")
                ' RowVersion, LastUpdateUserID and LastUpdateTime are the final three of the 190
                ' bindings.
                Me.columnRowVersion = MyBase.Columns("RowVersion")
                Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
                Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            End Sub

            ''' <summary>
            ''' NewRow calls NewRowFromBuilder, so the result is an ESKTITBL2Row with the column
            ''' defaults. It stays Detached and out of Rows until AddESKTITBL2Row attaches it.
            ''' </summary>
            Public Function NewESKTITBL2Row() As ESKTITBL2Row
                Return CType(Me.NewRow(), ESKTITBL2Row)
            End Function

            ''' <summary>
            ''' The row factory used by NewRow and when rows are loaded. Creating the typed row here
            ''' is what lets the CType in Item, in NewESKTITBL2Row and in the event overrides
            ''' succeed.
            ''' </summary>
            Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
                Return New ESKTITBL2Row(builder)
            End Function

            ''' <summary>
            ''' Tells DataTable which row type to use when it builds arrays of rows; it must name
            ''' the same type that NewRowFromBuilder creates.
            ''' </summary>
            Protected Overrides Function GetRowType() As Global.System.Type
                Return GetType(ESKTITBL2Row)
            End Function

            ''' <summary>
            ''' The base call comes first, so untyped RowChanged handlers run before the typed
            ''' ESKTITBL2RowChanged handlers.
            ''' </summary>
            Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanged(e)
                ' Wraps the same row and action in an ESKTITBL2RowChangeEvent; the cast holds
                ' because every row of this table is an ESKTITBL2Row.
                RaiseEvent ESKTITBL2RowChanged(Me, New ESKTITBL2RowChangeEvent(CType(e.Row, ESKTITBL2Row), e.Action))
            End Sub

            ''' <summary>
            ''' RowChanging fires before the change is applied; an exception thrown by a handler
            ''' aborts the change.
            ''' </summary>
            Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowChanging(e)
                ' Typed handlers run after the untyped RowChanging handlers and receive the same
                ' DataRowAction.
                RaiseEvent ESKTITBL2RowChanging(Me, New ESKTITBL2RowChangeEvent(CType(e.Row, ESKTITBL2Row), e.Action))
            End Sub

            ''' <summary>
            ''' Fires after Delete has marked the row Deleted. Reading column values of that row
            ''' through the typed properties then throws, because a Deleted row has no current
            ''' version.
            ''' </summary>
            Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleted(e)
                ' Typed ESKTITBL2RowDeleted handlers run after the untyped RowDeleted handlers.
                RaiseEvent ESKTITBL2RowDeleted(Me, New ESKTITBL2RowChangeEvent(CType(e.Row, ESKTITBL2Row), e.Action))
            End Sub

            ''' <summary>
            ''' Fires before the row is marked Deleted, so handlers can still read its current
            ''' values here.
            ''' </summary>
            Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
                MyBase.OnRowDeleting(e)
                ' Typed ESKTITBL2RowDeleting handlers run after the untyped RowDeleting handlers.
                RaiseEvent ESKTITBL2RowDeleting(Me, New ESKTITBL2RowChangeEvent(CType(e.Row, ESKTITBL2Row), e.Action))
            End Sub

            ''' <summary>
            ''' Rows.Remove takes the row out of the collection entirely. Unlike Delete, no Deleted
            ''' row stays behind, so a later adapter update has nothing to send as a delete for it.
            ''' </summary>
            Public Sub RemoveESKTITBL2Row(ByVal row As ESKTITBL2Row)
                Me.Rows.Remove(row)
            End Sub

        End Class

        Partial Public Class ESKTITBL2Row
            Inherits Global.System.Data.DataRow

            ''' <summary>
            ''' Cached typed table, set once when the row is built; all the property accessors reach
            ''' their columns through it.
            ''' </summary>
            Private tableESKTITBL2 As ESKTITBL2DataTable

            ''' <summary>
            ''' Friend, so outside this assembly rows come only from the table, through
            ''' NewRowFromBuilder.
            ''' </summary>
            Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
                MyBase.New(rb)
                ' The base constructor has already set Table from the builder; caching the typed
                ' reference avoids a cast on every property access.
                Me.tableESKTITBL2 = CType(Me.Table, ESKTITBL2DataTable)
            End Sub

            ''' <summary>
            ''' The getter passes the raw cell value through NullReplace.NStr instead of casting,
            ''' unlike RowVersion and LastUpdateTime; what a DBNull cell becomes here depends on
            ''' NStr. The setter stores the value as given.
            ''' </summary>
            Public Property JimushoID() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.JimushoIDColumn))
                End Get
                Set(ByVal value As String)
                    ' Setting a cell on a row that is in the table, outside BeginEdit, raises
                    ' RowChanging and RowChanged with action Change, and therefore the typed
                    ' events too.
                    Me(Me.tableESKTITBL2.JimushoIDColumn) = value
                End Set
            End Property

            ''' <summary>
            ''' Typed Integer. The getter passes the cell through NullReplace.NInt, and the setter
            ''' stores the Integer value unchanged.
            ''' </summary>
            Public Property NaibuID() As Integer
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableESKTITBL2.NaibuIDColumn))
                End Get
                Set(ByVal value As Integer)
                    Me(Me.tableESKTITBL2.NaibuIDColumn) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 1 row properties, in MIDASHI, KOHEN, HUGO, KAKU order. Each getter reads
            ''' through NStr using the column bound from the same name; for example, TEATE_MIDASHI1
            ''' reads the TEATE_MIDASHI1 column.
            ''' </summary>
            Public Property TEATE_MIDASHI1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI1Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN1Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO1Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU1Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 2 row properties; for example, assigning TEATE_KOHEN2 writes the column
            ''' bound from the name TEATE_KOHEN2, and reading it back goes through NStr.
            ''' </summary>
            Public Property TEATE_MIDASHI2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI2Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN2Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO2Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU2Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 3 row properties, with the same get-through-NStr and set-as-given pattern.
            ''' </summary>
            Public Property TEATE_MIDASHI3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI3Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN3Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO3Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU3Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 4 row properties; each indexes by the DataColumn from its TEATE_*4Column
            ''' accessor, so a Nothing column there makes both get and set throw.
            ''' </summary>
            Public Property TEATE_MIDASHI4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI4Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN4Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO4Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU4Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 5 row properties, laid out like set 1.
            ''' </summary>
            Public Property TEATE_MIDASHI5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI5Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN5Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO5Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU5Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 6 row properties; each setter raises the table's change events when the
            ''' row is attached and not in an edit.
            ''' </summary>
            Public Property TEATE_MIDASHI6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI6Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN6Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO6Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU6Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 7 row properties, reading and writing the TEATE_*7 columns.
            ''' </summary>
            Public Property TEATE_MIDASHI7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI7Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN7Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO7Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU7Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 8 row properties, with the same four-property layout.
            ''' </summary>
            Public Property TEATE_MIDASHI8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI8Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN8Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO8Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU8Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 9 row properties, reading through NStr.
            ''' </summary>
            Public Property TEATE_MIDASHI9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI9Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN9Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO9Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU9Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 10 row properties; for example, TEATE_HUGO10 uses TEATE_HUGO10Column and
            ''' never the set 1 column.
            ''' </summary>
            Public Property TEATE_MIDASHI10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI10Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN10Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO10Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU10Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 11 row properties, laid out like set 1.
            ''' </summary>
            Public Property TEATE_MIDASHI11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI11Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN11Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO11Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU11Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 12 row properties, reading and writing the TEATE_*12 columns.
            ''' </summary>
            Public Property TEATE_MIDASHI12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI12Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN12Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO12Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU12Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 13 row properties, with the same pattern.
            ''' </summary>
            Public Property TEATE_MIDASHI13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI13Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN13Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO13Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU13Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 14 row properties, reading through NStr.
            ''' </summary>
            Public Property TEATE_MIDASHI14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI14Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN14Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO14Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU14Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 15 row properties, laid out like set 1.
            ''' </summary>
            Public Property TEATE_MIDASHI15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI15Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN15Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO15Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU15Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 16 row properties, reading and writing the TEATE_*16 columns.
            ''' </summary>
            Public Property TEATE_MIDASHI16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI16Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN16Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO16Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU16Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE set 17 row properties, the last TEATE set.
            ''' </summary>
            Public Property TEATE_MIDASHI17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_MIDASHI17Column) = value
                End Set
            End Property

            Public Property TEATE_KOHEN17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KOHEN17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KOHEN17Column) = value
                End Set
            End Property

            Public Property TEATE_HUGO17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_HUGO17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_HUGO17Column) = value
                End Set
            End Property

            Public Property TEATE_KAKU17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_KAKU17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_KAKU17Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 1 row properties, in the same MIDASHI, KOHEN, HUGO, KAKU order and with the
            ''' same NStr getter and plain setter as the TEATE sets.
            ''' </summary>
            Public Property KOJO_MIDASHI1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI1Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN1Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO1Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU1Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 2 row properties; for example, KOJO_KAKU2 reads and writes only the column
            ''' bound from the name KOJO_KAKU2.
            ''' </summary>
            Public Property KOJO_MIDASHI2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI2Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN2Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO2Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU2Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 3 row properties, laid out like KOJO set 1.
            ''' </summary>
            Public Property KOJO_MIDASHI3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI3Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN3Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO3Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU3Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 4 row properties, reading through NStr.
            ''' </summary>
            Public Property KOJO_MIDASHI4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI4Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN4Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO4Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU4Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 5 row properties, reading and writing the KOJO_*5 columns.
            ''' </summary>
            Public Property KOJO_MIDASHI5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI5Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN5Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO5Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU5Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 6 row properties, with the same pattern.
            ''' </summary>
            Public Property KOJO_MIDASHI6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI6Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN6Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO6Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU6Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 7 row properties, laid out like KOJO set 1.
            ''' </summary>
            Public Property KOJO_MIDASHI7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI7Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN7Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO7Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU7Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 8 row properties, reading through NStr.
            ''' </summary>
            Public Property KOJO_MIDASHI8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI8Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN8Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO8Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU8Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 9 row properties, reading and writing the KOJO_*9 columns.
            ''' </summary>
            Public Property KOJO_MIDASHI9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI9Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN9Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO9Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU9Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 10 row properties; they use the KOJO_*10Column accessors, not those of set
            ''' 1.
            ''' </summary>
            Public Property KOJO_MIDASHI10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI10Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN10Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO10Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU10Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 11 row properties, laid out like KOJO set 1.
            ''' </summary>
            Public Property KOJO_MIDASHI11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI11Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN11Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO11Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU11Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 12 row properties, reading through NStr.
            ''' </summary>
            Public Property KOJO_MIDASHI12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI12Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN12Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO12Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU12Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 13 row properties, reading and writing the KOJO_*13 columns.
            ''' </summary>
            Public Property KOJO_MIDASHI13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI13Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN13Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO13Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU13Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 14 row properties, with the same pattern.
            ''' </summary>
            Public Property KOJO_MIDASHI14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI14Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN14Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO14Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU14Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 15 row properties, laid out like KOJO set 1.
            ''' </summary>
            Public Property KOJO_MIDASHI15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI15Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN15Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO15Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU15Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 16 row properties, reading through NStr.
            ''' </summary>
            Public Property KOJO_MIDASHI16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI16Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN16Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO16Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU16Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 17 row properties, reading and writing the KOJO_*17 columns.
            ''' </summary>
            Public Property KOJO_MIDASHI17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI17Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN17Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO17Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU17Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 18 row properties; this set and the two after it have no TEATE set with the
            ''' same number.
            ''' </summary>
            Public Property KOJO_MIDASHI18() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI18Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN18() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN18Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN18Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO18() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO18Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO18Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU18() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU18Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU18Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 19 row properties, laid out like KOJO set 1.
            ''' </summary>
            Public Property KOJO_MIDASHI19() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI19Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN19() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN19Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN19Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO19() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO19Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO19Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU19() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU19Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU19Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOJO set 20 row properties, the last KOJO set.
            ''' </summary>
            Public Property KOJO_MIDASHI20() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_MIDASHI20Column) = value
                End Set
            End Property

            Public Property KOJO_KOHEN20() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KOHEN20Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KOHEN20Column) = value
                End Set
            End Property

            Public Property KOJO_HUGO20() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_HUGO20Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_HUGO20Column) = value
                End Set
            End Property

            Public Property KOJO_KAKU20() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOJO_KAKU20Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOJO_KAKU20Column) = value
                End Set
            End Property

            ''' <summary>
            ''' Read through NStr and stored as given, like the other string columns.
            ''' </summary>
            Public Property DAMY1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.DAMY1Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE_ZANGYOKBN row properties, one per number from 1 to 17, each reading its own
            ''' column through NStr.
            ''' </summary>
            Public Property TEATE_ZANGYOKBN1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN1Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN2Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN3Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN4Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN5Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN6Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN7Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN8Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN9Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE_ZANGYOKBN10 indexes with its own column, which is distinct from
            ''' TEATE_ZANGYOKBN1.
            ''' </summary>
            Public Property TEATE_ZANGYOKBN10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN10Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN11Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN12Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN13Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN14Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN15Column) = value
                End Set
            End Property

            Public Property TEATE_ZANGYOKBN16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN16Column) = value
                End Set
            End Property

            ''' <summary>
            ''' TEATE_ZANGYOKBN17 is the last of this block.
            ''' </summary>
            Public Property TEATE_ZANGYOKBN17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.TEATE_ZANGYOKBN17Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOYOKBN row properties, one per number from 1 to 17, each reading its own column
            ''' through NStr.
            ''' </summary>
            Public Property KOYOKBN1() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN1Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN1Column) = value
                End Set
            End Property

            Public Property KOYOKBN2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN2Column) = value
                End Set
            End Property

            Public Property KOYOKBN3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN3Column) = value
                End Set
            End Property

            Public Property KOYOKBN4() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN4Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN4Column) = value
                End Set
            End Property

            Public Property KOYOKBN5() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN5Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN5Column) = value
                End Set
            End Property

            Public Property KOYOKBN6() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN6Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN6Column) = value
                End Set
            End Property

            Public Property KOYOKBN7() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN7Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN7Column) = value
                End Set
            End Property

            Public Property KOYOKBN8() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN8Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN8Column) = value
                End Set
            End Property

            Public Property KOYOKBN9() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN9Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN9Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOYOKBN10 indexes with its own column, which is distinct from KOYOKBN1.
            ''' </summary>
            Public Property KOYOKBN10() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN10Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN10Column) = value
                End Set
            End Property

            Public Property KOYOKBN11() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN11Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN11Column) = value
                End Set
            End Property

            Public Property KOYOKBN12() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN12Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN12Column) = value
                End Set
            End Property

            Public Property KOYOKBN13() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN13Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN13Column) = value
                End Set
            End Property

            Public Property KOYOKBN14() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN14Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN14Column) = value
                End Set
            End Property

            Public Property KOYOKBN15() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN15Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN15Column) = value
                End Set
            End Property

            Public Property KOYOKBN16() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN16Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN16Column) = value
                End Set
            End Property

            ''' <summary>
            ''' KOYOKBN17 is the last of this block.
            ''' </summary>
            Public Property KOYOKBN17() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.KOYOKBN17Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.KOYOKBN17Column) = value
                End Set
            End Property

            ''' <summary>
            ''' DAMY2 and DAMY3 follow the same NStr-get, plain-set pattern.
            ''' </summary>
            Public Property DAMY2() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY2Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.DAMY2Column) = value
                End Set
            End Property

            Public Property DAMY3() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.DAMY3Column))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.DAMY3Column) = value
                End Set
            End Property

            ''' <summary>
            ''' Unlike the string columns, this getter casts directly, so a caller must check
            ''' IsNull(RowVersionColumn) first when the value may be DBNull.
            ''' </summary>
            Public Property RowVersion() As Byte()
                Get
                    Try
                        ' CType from DBNull.Value to Byte() throws InvalidCastException, and the
                        ' Catch below turns that into a StrongTypingException.
                        Return CType(Me(Me.tableESKTITBL2.RowVersionColumn), Byte())
                    Catch e As Global.System.InvalidCastException
                        ' The message names the table and the column; the original
                        ' InvalidCastException is kept as the inner exception.
                        Throw New Global.System.Data.StrongTypingException("テーブル 'ESKTITBL2' にある列 'RowVersion' の値は DBNull です。", e)
                    End Try
                End Get
                Set(ByVal value As Byte())
                    ' Stores the array reference as given; assigning Nothing goes through the
                    ' DataRow indexer like any other value.
                    Me(Me.tableESKTITBL2.RowVersionColumn) = value
                End Set
            End Property

            ''' <summary>
            ''' String column read through NStr, like the other string columns.
            ''' </summary>
            Public Property LastUpdateUserID() As String
                Get
                    Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableESKTITBL2.LastUpdateUserIDColumn))
                End Get
                Set(ByVal value As String)
                    Me(Me.tableESKTITBL2.LastUpdateUserIDColumn) = value
                End Set
            End Property

            ''' <summary>
            ''' Typed Date with a direct cast, so DBNull is not replaced with a default here.
            ''' </summary>
            Public Property LastUpdateTime() As Date
                Get
                    Try
                        ' CType from DBNull.Value to Date throws InvalidCastException, which the
                        ' Catch below converts.
                        Return CType(Me(Me.tableESKTITBL2.LastUpdateTimeColumn), Date)
                    Catch e As Global.System.InvalidCastException
                        ' Raised in place of the InvalidCastException, which is kept as the inner
                        ' exception.
                        Throw New Global.System.Data.StrongTypingException("テーブル 'ESKTITBL2' にある列 'LastUpdateTime' の値は DBNull です。", e)
                    End Try
                End Get
                Set(ByVal value As Date)
                    ' A Date value cannot be Nothing in the sense of DBNull; to store DBNull, a
                    ' caller has to set the cell through LastUpdateTimeColumn directly.
                    Me(Me.tableESKTITBL2.LastUpdateTimeColumn) = value
                End Set
            End Property

        End Class

        Partial Public Class ESKTITBL2RowChangeEvent
            Inherits Global.System.EventArgs

            ''' <summary>
            ''' Row the event concerns; it is set once in the constructor and exposed read-only.
            ''' </summary>
            Private eventRow As ESKTITBL2Row

            ''' <summary>
            ''' DataRowAction copied from the untyped DataRowChangeEventArgs, for example Add,
            ''' Change or Delete.
            ''' </summary>
            Private eventAction As Global.System.Data.DataRowAction

            ''' <summary>
            ''' Built by the four event overrides in ESKTITBL2DataTable, each passing the cast row
            ''' and the action from the base arguments.
            ''' </summary>
            Public Sub New(ByVal row As ESKTITBL2Row, ByVal action As Global.System.Data.DataRowAction)
                MyBase.New()
                Me.eventRow = row
                Me.eventAction = action
            End Sub

            ''' <summary>
            ''' Returns the typed row, so handlers can use properties such as JimushoID without
            ''' casting.
            ''' </summary>
            Public ReadOnly Property Row() As ESKTITBL2Row
                Get
                    Return Me.eventRow
                End Get
            End Property

            ''' <summary>
            ''' Handlers can branch on this value, for example to tell a newly added row from a
            ''' changed one in the same ESKTITBL2RowChanged handler.
            ''' </summary>
            Public ReadOnly Property Action() As Global.System.Data.DataRowAction
                Get
                    Return Me.eventAction
                End Get
            End Property

        End Class

    End Class

End Namespace

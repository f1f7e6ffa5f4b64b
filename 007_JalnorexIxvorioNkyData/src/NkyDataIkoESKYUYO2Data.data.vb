' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESKYUYO2Data
    ''' <summary>
    ''' This field holds the single typed table this DataSet exposes. InitClass sets it when the
    ''' DataSet is constructed. InitVars sets it again after Clone, so that it points at the table
    ''' held in this instance's own Tables collection and not at some other table.
    ''' </summary>
    Private tableESKYUYO2 As ESKYUYO2DataTable

    Public Sub New()
        ' The base DataSet constructor runs first. Only after it has run does MyBase.Tables exist
        ' for InitClass to add to.
        MyBase.New()
        ' BeginInit puts the DataSet into initialization mode, so the table created and added in
        ' InitClass is treated as one batch of setup. EndInit then closes that batch. The calls
        ' must stay in this order: if InitClass ran outside the bracket, the table would be added
        ' to a DataSet that already counts as fully initialized.
        Me.BeginInit()
        Me.InitClass()
        ' EndInit ends the initialization begun above. From here on the DataSet holds exactly one
        ' table, the one InitClass created. That table is reachable both through the ESKYUYO2
        ' property and through Tables under the name its own constructor gives it.
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' This property returns the cached typed table, so callers get the typed table without a
    ''' Tables lookup and without a cast. It returns Nothing only when InitVars ran and found no
    ''' table named "ESKYUYO2" in Tables.
    ''' </summary>
    Public ReadOnly Property ESKYUYO2() As ESKYUYO2DataTable
        Get
            Return Me.tableESKYUYO2
        End Get
    End Property

    ''' <summary>
    ''' DataSet.Clone copies the structure (tables, columns, constraints) but not the rows. The
    ''' result is therefore an empty DataSet with the same schema. The copy comes back typed as the
    ''' base DataSet, so it is cast to this class and its cached table field is then re-bound.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' CType succeeds because the base Clone creates an instance of the runtime type, which is
        ' this class. The cast is needed so that InitVars, a member of this class, can be called
        ' on the copy.
        Dim cln As NkyDataIkoESKYUYO2Data = CType(MyBase.Clone(), NkyDataIkoESKYUYO2Data)
        ' Without this call, the clone's ESKYUYO2 property might not return the table actually
        ' held in the clone's Tables collection. Code that filled or read the clone through the
        ' typed property would then touch a table the clone does not contain.
        cln.InitVars()
        ' The caller receives the clone with its field already bound. Rows added through
        ' cln.ESKYUYO2 therefore land in cln.Tables("ESKYUYO2").
        Return cln
    End Function

    ''' <summary>
    ''' InitVars finds the table by name in the base Tables collection and caches it in the typed
    ''' field. It then asks that table to bind its own state through the table's InitVars. Clone
    ''' calls it, and because it is Friend, other code in the same assembly can call it after it
    ''' changes Tables.
    ''' </summary>
    Friend Sub InitVars()
        ' The lookup string must match the TableName that the ESKYUYO2DataTable constructor
        ' assigns. If either name changed alone, the lookup would return Nothing and the typed
        ' property would stop working. If a table with this name exists but is a plain DataTable
        ' rather than ESKYUYO2DataTable, CType throws InvalidCastException instead of returning
        ' Nothing.
        Me.tableESKYUYO2 = CType(MyBase.Tables("ESKYUYO2"), ESKYUYO2DataTable)
        ' When Tables has no table of that name, the field is left as Nothing and the inner
        ' InitVars call is skipped. That avoids a NullReferenceException; callers of the ESKYUYO2
        ' property must then expect Nothing.
        If Me.tableESKYUYO2 IsNot Nothing Then
            ' The table re-binds its own cached state only when the table was found. This keeps
            ' the DataSet-level and table-level caches consistent after a Clone.
            Me.tableESKYUYO2.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' InitClass builds the schema once, from inside the constructor's BeginInit/EndInit bracket.
    ''' It names the DataSet, creates the typed table and registers it in Tables. It must run
    ''' exactly once per instance: a second call would try to add a second table with the same name,
    ''' which DataTableCollection rejects with DuplicateNameException.
    ''' </summary>
    Private Sub InitClass()
        ' DataSetName is the name the base DataSet uses for this DataSet, for example as the root
        ' element name when it writes or reads XML. Changing it changes that name.
        Me.DataSetName = "NkyDataIkoESKYUYO2Data"
        ' The new table's constructor sets TableName to "ESKYUYO2" and builds its columns before
        ' the table is added below. The name therefore already matches the one InitVars later
        ' looks up.
        Me.tableESKYUYO2 = New ESKYUYO2DataTable()
        ' Adding the table to the base collection is what makes it part of the DataSet: it can
        ' then be found by name, copied by Clone and included in the DataSet's schema. The field
        ' alone would only keep a reference the DataSet itself does not own.
        MyBase.Tables.Add(Me.tableESKYUYO2)
    End Sub

    ''' <summary>
    ''' This delegate gives row-change handlers a typed signature. The second argument is the
    ''' ESKYUYO2RowChangeEvent declared below, so handlers read a typed ESKYUYO2Row through e.Row
    ''' instead of casting a plain DataRow.
    ''' </summary>
    Public Delegate Sub ESKYUYO2RowChangeEventHandler(ByVal sender As Object, ByVal e As ESKYUYO2RowChangeEvent)

    Partial Public Class ESKYUYO2DataTable
        ''' <summary>
        ''' Each private DataColumn field in this table caches one column object, and a matching
        ''' read-only property returns it. Callers can then index rows and look up columns by object
        ''' reference instead of by string name, which avoids name lookups and catches misspelled
        ''' names at compile time.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        ''' <summary>
        ''' NaibuID is cached next to JimushoID and exposed by NaibuIDColumn. Like every column
        ''' field here, it is Nothing until the table's column setup assigns it.
        ''' </summary>
        Private columnNaibuID As Global.System.Data.DataColumn

        ''' <summary>
        ''' Tsuki and Kai follow the same pattern: one cached DataColumn each, returned by
        ''' TsukiColumn and KaiColumn.
        ''' </summary>
        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnSCODE As Global.System.Data.DataColumn

        Private columnSNO As Global.System.Data.DataColumn

        Private columnSIKYU As Global.System.Data.DataColumn

        Private columnKIHONKYU As Global.System.Data.DataColumn

        Private columnYUKYU As Global.System.Data.DataColumn

        Private columnYUKYUSYOU As Global.System.Data.DataColumn

        Private columnYUKYU_KOSIN_F As Global.System.Data.DataColumn

        Private columnKOYOKU As Global.System.Data.DataColumn

        Private columnTUKINKU As Global.System.Data.DataColumn

        Private columnTEIKI_BETUKIN As Global.System.Data.DataColumn

        Private columnZANGYOTE As Global.System.Data.DataColumn

        Private columnFUSYURO As Global.System.Data.DataColumn

        Private columnSOSIKYU As Global.System.Data.DataColumn

        Private columnKAZEISOGAK As Global.System.Data.DataColumn

        Private columnYUKYUZAN As Global.System.Data.DataColumn

        Private columnKENHO As Global.System.Data.DataColumn

        Private columnKOUSEI As Global.System.Data.DataColumn

        Private columnKOUNEN As Global.System.Data.DataColumn

        Private columnKOYOH As Global.System.Data.DataColumn

        ''' <summary>
        ''' DAMY3 is declared and exposed like every other column. Its field and its DAMY3Column
        ''' property follow the same cache-and-return pattern, so it is part of the table's schema
        ''' and is copied by Clone along with the rest.
        ''' </summary>
        Private columnDAMY3 As Global.System.Data.DataColumn

        Private columnSYOTOKUZEI As Global.System.Data.DataColumn

        Private columnZYUMINZEI As Global.System.Data.DataColumn

        Private columnTEIKI_KIN As Global.System.Data.DataColumn

        Private columnKOZYOKEI As Global.System.Data.DataColumn

        Private columnTYOSEIGAKU As Global.System.Data.DataColumn

        Private columnSASIHIKI As Global.System.Data.DataColumn

        Private columnSYUKKIN As Global.System.Data.DataColumn

        Private columnKEKKINHI As Global.System.Data.DataColumn

        Private columnFUSYUROTIME As Global.System.Data.DataColumn

        Private columnZEIKU As Global.System.Data.DataColumn

        Private columnOTURAN As Global.System.Data.DataColumn

        ''' <summary>
        ''' HFZANGYO, HSZANGYO, KFZANGYO and KSZANGYO share the prefixes HF, HS, KF and KS with the
        ''' four ZANMONEY fields further down. Each field is exposed through its own property.
        ''' </summary>
        Private columnHFZANGYO As Global.System.Data.DataColumn

        Private columnHSZANGYO As Global.System.Data.DataColumn

        Private columnKFZANGYO As Global.System.Data.DataColumn

        Private columnKSZANGYO As Global.System.Data.DataColumn

        Private columnFUYOSYASU As Global.System.Data.DataColumn

        Private columnRODODAY As Global.System.Data.DataColumn

        Private columnKYURYOKU As Global.System.Data.DataColumn

        Private columnHIKAZEIKEI As Global.System.Data.DataColumn

        Private columnSOCHINGIN As Global.System.Data.DataColumn

        ''' <summary>
        ''' DAMY2 is cached and exposed like DAMY3 above; nothing in this class treats either one
        ''' differently from the other columns.
        ''' </summary>
        Private columnDAMY2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' HFZANMONEY, HSZANMONEY, KFZANMONEY and KSZANMONEY use the same four prefixes as the
        ''' ZANGYO fields above. When changing one of these column sets, keep the prefixes of the
        ''' two sets aligned.
        ''' </summary>
        Private columnHFZANMONEY As Global.System.Data.DataColumn

        Private columnHSZANMONEY As Global.System.Data.DataColumn

        Private columnKFZANMONEY As Global.System.Data.DataColumn

        Private columnKSZANMONEY As Global.System.Data.DataColumn

        Private columnIRAIBUNKC As Global.System.Data.DataColumn

        Private columnFURIKOMIBUNKC As Global.System.Data.DataColumn

        Private columnOTOFU As Global.System.Data.DataColumn

        ''' <summary>
        ''' TH is cached like any other column and returned by THColumn.
        ''' </summary>
        Private columnTH As Global.System.Data.DataColumn

        Private columnHASUMOTOKIN As Global.System.Data.DataColumn

        ''' <summary>
        ''' TEATEKIN1 through TEATEKIN20 form a run of twenty columns numbered 1 to 20, each with
        ''' its own field and matching property. Code that walks them by index must build names from
        ''' 1 to 20 inclusive; a loop starting at 0 or stopping at 19 would miss or invent a column.
        ''' </summary>
        Private columnTEATEKIN1 As Global.System.Data.DataColumn

        Private columnTEATEKIN2 As Global.System.Data.DataColumn

        Private columnTEATEKIN3 As Global.System.Data.DataColumn

        Private columnTEATEKIN4 As Global.System.Data.DataColumn

        Private columnTEATEKIN5 As Global.System.Data.DataColumn

        Private columnTEATEKIN6 As Global.System.Data.DataColumn

        Private columnTEATEKIN7 As Global.System.Data.DataColumn

        Private columnTEATEKIN8 As Global.System.Data.DataColumn

        Private columnTEATEKIN9 As Global.System.Data.DataColumn

        Private columnTEATEKIN10 As Global.System.Data.DataColumn

        Private columnTEATEKIN11 As Global.System.Data.DataColumn

        Private columnTEATEKIN12 As Global.System.Data.DataColumn

        Private columnTEATEKIN13 As Global.System.Data.DataColumn

        Private columnTEATEKIN14 As Global.System.Data.DataColumn

        Private columnTEATEKIN15 As Global.System.Data.DataColumn

        Private columnTEATEKIN16 As Global.System.Data.DataColumn

        Private columnTEATEKIN17 As Global.System.Data.DataColumn

        Private columnTEATEKIN18 As Global.System.Data.DataColumn

        Private columnTEATEKIN19 As Global.System.Data.DataColumn

        Private columnTEATEKIN20 As Global.System.Data.DataColumn

        ''' <summary>
        ''' KOJOKIN1 through KOJOKIN20 repeat the same 1-to-20 numbering as the TEATEKIN run. The
        ''' two runs have equal length, so a loop over the number 1 to 20 can address the matching
        ''' TEATEKIN and KOJOKIN columns together.
        ''' </summary>
        Private columnKOJOKIN1 As Global.System.Data.DataColumn

        Private columnKOJOKIN2 As Global.System.Data.DataColumn

        Private columnKOJOKIN3 As Global.System.Data.DataColumn

        Private columnKOJOKIN4 As Global.System.Data.DataColumn

        Private columnKOJOKIN5 As Global.System.Data.DataColumn

        Private columnKOJOKIN6 As Global.System.Data.DataColumn

        Private columnKOJOKIN7 As Global.System.Data.DataColumn

        Private columnKOJOKIN8 As Global.System.Data.DataColumn

        Private columnKOJOKIN9 As Global.System.Data.DataColumn

        Private columnKOJOKIN10 As Global.System.Data.DataColumn

        Private columnKOJOKIN11 As Global.System.Data.DataColumn

        Private columnKOJOKIN12 As Global.System.Data.DataColumn

        Private columnKOJOKIN13 As Global.System.Data.DataColumn

        Private columnKOJOKIN14 As Global.System.Data.DataColumn

        Private columnKOJOKIN15 As Global.System.Data.DataColumn

        Private columnKOJOKIN16 As Global.System.Data.DataColumn

        Private columnKOJOKIN17 As Global.System.Data.DataColumn

        Private columnKOJOKIN18 As Global.System.Data.DataColumn

        Private columnKOJOKIN19 As Global.System.Data.DataColumn

        Private columnKOJOKIN20 As Global.System.Data.DataColumn

        ''' <summary>
        ''' TEATESURYO1 through TEATESURYO20 are a third run numbered 1 to 20. With the TEATEKIN run
        ''' they make index-aligned pairs: TEATEKIN5 and TEATESURYO5 share the number 5.
        ''' </summary>
        Private columnTEATESURYO1 As Global.System.Data.DataColumn

        Private columnTEATESURYO2 As Global.System.Data.DataColumn

        Private columnTEATESURYO3 As Global.System.Data.DataColumn

        Private columnTEATESURYO4 As Global.System.Data.DataColumn

        Private columnTEATESURYO5 As Global.System.Data.DataColumn

        Private columnTEATESURYO6 As Global.System.Data.DataColumn

        Private columnTEATESURYO7 As Global.System.Data.DataColumn

        Private columnTEATESURYO8 As Global.System.Data.DataColumn

        Private columnTEATESURYO9 As Global.System.Data.DataColumn

        Private columnTEATESURYO10 As Global.System.Data.DataColumn

        Private columnTEATESURYO11 As Global.System.Data.DataColumn

        Private columnTEATESURYO12 As Global.System.Data.DataColumn

        Private columnTEATESURYO13 As Global.System.Data.DataColumn

        Private columnTEATESURYO14 As Global.System.Data.DataColumn

        Private columnTEATESURYO15 As Global.System.Data.DataColumn

        Private columnTEATESURYO16 As Global.System.Data.DataColumn

        Private columnTEATESURYO17 As Global.System.Data.DataColumn

        Private columnTEATESURYO18 As Global.System.Data.DataColumn

        Private columnTEATESURYO19 As Global.System.Data.DataColumn

        Private columnTEATESURYO20 As Global.System.Data.DataColumn

        ''' <summary>
        ''' KOJOSURYO1 through KOJOSURYO20 complete the fourth 1-to-20 run. It lines up by number
        ''' with KOJOKIN1 through KOJOKIN20 in the same way the TEATESURYO run lines up with
        ''' TEATEKIN.
        ''' </summary>
        Private columnKOJOSURYO1 As Global.System.Data.DataColumn

        Private columnKOJOSURYO2 As Global.System.Data.DataColumn

        Private columnKOJOSURYO3 As Global.System.Data.DataColumn

        Private columnKOJOSURYO4 As Global.System.Data.DataColumn

        Private columnKOJOSURYO5 As Global.System.Data.DataColumn

        Private columnKOJOSURYO6 As Global.System.Data.DataColumn

        Private columnKOJOSURYO7 As Global.System.Data.DataColumn

        Private columnKOJOSURYO8 As Global.System.Data.DataColumn

        Private columnKOJOSURYO9 As Global.System.Data.DataColumn

        Private columnKOJOSURYO10 As Global.System.Data.DataColumn

        Private columnKOJOSURYO11 As Global.System.Data.DataColumn

        Private columnKOJOSURYO12 As Global.System.Data.DataColumn

        Private columnKOJOSURYO13 As Global.System.Data.DataColumn

        Private columnKOJOSURYO14 As Global.System.Data.DataColumn

        Private columnKOJOSURYO15 As Global.System.Data.DataColumn

        Private columnKOJOSURYO16 As Global.System.Data.DataColumn

        Private columnKOJOSURYO17 As Global.System.Data.DataColumn

        Private columnKOJOSURYO18 As Global.System.Data.DataColumn

        Private columnKOJOSURYO19 As Global.System.Data.DataColumn

        Private columnKOJOSURYO20 As Global.System.Data.DataColumn

        ''' <summary>
        ''' TEATEKEI and KOJOKEI are held in fields like the other columns, so they belong to the
        ''' table's schema and are copied by Clone with it.
        ''' </summary>
        Private columnTEATEKEI As Global.System.Data.DataColumn

        Private columnKOJOKEI As Global.System.Data.DataColumn

        Private columnHASUKIN As Global.System.Data.DataColumn

        ''' <summary>
        ''' KEKKINTAN2, FUSYUROTAN2 and the four TIMEOUT2 fields all end in the digit 2. The four
        ''' TIMEOUT2 names reuse the HF, HS, KF and KS prefixes of the ZANGYO and ZANMONEY fields.
        ''' </summary>
        Private columnKEKKINTAN2 As Global.System.Data.DataColumn

        Private columnFUSYUROTAN2 As Global.System.Data.DataColumn

        Private columnHFTIMEOUT2 As Global.System.Data.DataColumn

        Private columnHSTIMEOUT2 As Global.System.Data.DataColumn

        Private columnKFTIMEOUT2 As Global.System.Data.DataColumn

        Private columnKSTIMEOUT2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The TUKINKU4 fields come in two runs of three, TEIKIGAKU1 to 3 and TUKINHI1 to 3. They
        ''' pair by their final digit, so TEIKIGAKU2 and TUKINHI2 go together.
        ''' </summary>
        Private columnTUKINKU4_TEIKIGAKU1 As Global.System.Data.DataColumn

        Private columnTUKINKU4_TEIKIGAKU2 As Global.System.Data.DataColumn

        Private columnTUKINKU4_TEIKIGAKU3 As Global.System.Data.DataColumn

        Private columnTUKINKU4_TUKINHI1 As Global.System.Data.DataColumn

        Private columnTUKINKU4_TUKINHI2 As Global.System.Data.DataColumn

        Private columnTUKINKU4_TUKINHI3 As Global.System.Data.DataColumn

        ''' <summary>
        ''' SYUKKINTOKI, KOYOTAISYOGAKU, YUKYU_F, HIKAZEI_TEIKI and KAIGO are cached in fields like
        ''' the earlier columns and are part of the schema that Clone copies.
        ''' </summary>
        Private columnSYUKKINTOKI As Global.System.Data.DataColumn

        Private columnKOYOTAISYOGAKU As Global.System.Data.DataColumn

        Private columnYUKYU_F As Global.System.Data.DataColumn

        Private columnHIKAZEI_TEIKI As Global.System.Data.DataColumn

        Private columnKAIGO As Global.System.Data.DataColumn

        ''' <summary>
        ''' RowVersion, LastUpdateUserID and LastUpdateTime are the last column fields. Like the
        ''' others, they are part of the schema and are copied by Clone.
        ''' </summary>
        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' The table constructor sets TableName before initialization starts. The table therefore
        ''' already carries the name "ESKYUYO2" when InitClass builds its columns and when the
        ''' DataSet adds it to Tables.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' This name is the key that NkyDataIkoESKYUYO2Data.InitVars passes to Tables(...). If
            ' it is renamed, the lookup there must be changed in step, or the DataSet's typed
            ' property ends up Nothing after a Clone.
            Me.TableName = "ESKYUYO2"
            ' BeginInit and EndInit bracket the table's column setup, just as the DataSet
            ' constructor brackets its own. Columns defined in InitClass are therefore set up as
            ' one batch.
            Me.BeginInit()
            ' The table's InitClass runs between the two calls above; changing the order would
            ' move the column setup outside the initialization bracket.
            Me.InitClass()
            ' EndInit completes initialization. Once the constructor returns, the table's schema
            ' is in place and the DataSet's InitClass can add the table to its Tables collection.
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each Column property returns the cached DataColumn unchanged. It can be passed to row
        ''' indexers or to Columns methods that take a DataColumn. It does not search the Columns
        ''' collection, so it returns Nothing if the field was never assigned.
        ''' </summary>
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        ''' <summary>
        ''' Callers reach the Tsuki column through TsukiColumn. Using the property rather than a
        ''' string such as "Tsuki" means that renaming the column changes only the field binding.
        ''' </summary>
        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

        Public ReadOnly Property SCODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSCODE
            End Get
        End Property

        Public ReadOnly Property SNOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSNO
            End Get
        End Property

        ''' <summary>
        ''' SIKYUColumn and the properties after it keep the same order as the field declarations
        ''' above. Keeping both lists in the same order makes it easy to see that every field has a
        ''' property.
        ''' </summary>
        Public ReadOnly Property SIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU
            End Get
        End Property

        Public ReadOnly Property KIHONKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKIHONKYU
            End Get
        End Property

        Public ReadOnly Property YUKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU
            End Get
        End Property

        Public ReadOnly Property YUKYUSYOUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYUSYOU
            End Get
        End Property

        Public ReadOnly Property YUKYU_KOSIN_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_KOSIN_F
            End Get
        End Property

        Public ReadOnly Property KOYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKU
            End Get
        End Property

        Public ReadOnly Property TUKINKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU
            End Get
        End Property

        Public ReadOnly Property TEIKI_BETUKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEIKI_BETUKIN
            End Get
        End Property

        Public ReadOnly Property ZANGYOTEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZANGYOTE
            End Get
        End Property

        Public ReadOnly Property FUSYUROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYURO
            End Get
        End Property

        Public ReadOnly Property SOSIKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOSIKYU
            End Get
        End Property

        Public ReadOnly Property KAZEISOGAKColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKAZEISOGAK
            End Get
        End Property

        Public ReadOnly Property YUKYUZANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYUZAN
            End Get
        End Property

        Public ReadOnly Property KENHOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKENHO
            End Get
        End Property

        Public ReadOnly Property KOUSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUSEI
            End Get
        End Property

        Public ReadOnly Property KOUNENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUNEN
            End Get
        End Property

        Public ReadOnly Property KOYOHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOH
            End Get
        End Property

        ''' <summary>
        ''' DAMY3Column is a plain accessor like the rest; callers that enumerate the column
        ''' properties will see it alongside the other columns.
        ''' </summary>
        Public ReadOnly Property DAMY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY3
            End Get
        End Property

        Public ReadOnly Property SYOTOKUZEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOTOKUZEI
            End Get
        End Property

        Public ReadOnly Property ZYUMINZEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZYUMINZEI
            End Get
        End Property

        Public ReadOnly Property TEIKI_KINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEIKI_KIN
            End Get
        End Property

        Public ReadOnly Property KOZYOKEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOZYOKEI
            End Get
        End Property

        Public ReadOnly Property TYOSEIGAKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTYOSEIGAKU
            End Get
        End Property

        Public ReadOnly Property SASIHIKIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSASIHIKI
            End Get
        End Property

        Public ReadOnly Property SYUKKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYUKKIN
            End Get
        End Property

        Public ReadOnly Property KEKKINHIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEKKINHI
            End Get
        End Property

        Public ReadOnly Property FUSYUROTIMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYUROTIME
            End Get
        End Property

        Public ReadOnly Property ZEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZEIKU
            End Get
        End Property

        Public ReadOnly Property OTURANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTURAN
            End Get
        End Property

        Public ReadOnly Property HFZANGYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFZANGYO
            End Get
        End Property

        Public ReadOnly Property HSZANGYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSZANGYO
            End Get
        End Property

        Public ReadOnly Property KFZANGYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFZANGYO
            End Get
        End Property

        Public ReadOnly Property KSZANGYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKSZANGYO
            End Get
        End Property

        Public ReadOnly Property FUYOSYASUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSYASU
            End Get
        End Property

        Public ReadOnly Property RODODAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRODODAY
            End Get
        End Property

        Public ReadOnly Property KYURYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKYURYOKU
            End Get
        End Property

        Public ReadOnly Property HIKAZEIKEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHIKAZEIKEI
            End Get
        End Property

        Public ReadOnly Property SOCHINGINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOCHINGIN
            End Get
        End Property

        Public ReadOnly Property DAMY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY2
            End Get
        End Property

        Public ReadOnly Property HFZANMONEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFZANMONEY
            End Get
        End Property

        Public ReadOnly Property HSZANMONEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSZANMONEY
            End Get
        End Property

        Public ReadOnly Property KFZANMONEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFZANMONEY
            End Get
        End Property

        Public ReadOnly Property KSZANMONEYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKSZANMONEY
            End Get
        End Property

        Public ReadOnly Property IRAIBUNKCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRAIBUNKC
            End Get
        End Property

        Public ReadOnly Property FURIKOMIBUNKCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFURIKOMIBUNKC
            End Get
        End Property

        Public ReadOnly Property OTOFUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTOFU
            End Get
        End Property

        ''' <summary>
        ''' THColumn returns the cached TH column object unchanged.
        ''' </summary>
        Public ReadOnly Property THColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTH
            End Get
        End Property

        Public ReadOnly Property HASUMOTOKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHASUMOTOKIN
            End Get
        End Property

        ''' <summary>
        ''' TEATEKIN1Column through TEATEKIN20Column give one property per numbered column. No
        ''' indexed accessor exists, so code that selects a column by number must map the number to
        ''' a property or build the column name itself.
        ''' </summary>
        Public ReadOnly Property TEATEKIN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN1
            End Get
        End Property

        Public ReadOnly Property TEATEKIN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN2
            End Get
        End Property

        Public ReadOnly Property TEATEKIN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN3
            End Get
        End Property

        Public ReadOnly Property TEATEKIN4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN4
            End Get
        End Property

        Public ReadOnly Property TEATEKIN5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN5
            End Get
        End Property

        Public ReadOnly Property TEATEKIN6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN6
            End Get
        End Property

        Public ReadOnly Property TEATEKIN7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN7
            End Get
        End Property

        Public ReadOnly Property TEATEKIN8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN8
            End Get
        End Property

        Public ReadOnly Property TEATEKIN9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN9
            End Get
        End Property

        Public ReadOnly Property TEATEKIN10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN10
            End Get
        End Property

        Public ReadOnly Property TEATEKIN11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN11
            End Get
        End Property

        Public ReadOnly Property TEATEKIN12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN12
            End Get
        End Property

        Public ReadOnly Property TEATEKIN13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN13
            End Get
        End Property

        Public ReadOnly Property TEATEKIN14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN14
            End Get
        End Property

        Public ReadOnly Property TEATEKIN15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN15
            End Get
        End Property

        Public ReadOnly Property TEATEKIN16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN16
            End Get
        End Property

        Public ReadOnly Property TEATEKIN17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN17
            End Get
        End Property

        Public ReadOnly Property TEATEKIN18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN18
            End Get
        End Property

        Public ReadOnly Property TEATEKIN19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN19
            End Get
        End Property

        Public ReadOnly Property TEATEKIN20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATEKIN20
            End Get
        End Property

        ''' <summary>
        ''' KOJOKIN1Column through KOJOKIN20Column match the TEATEKIN properties one for one. For
        ''' example, KOJOKIN7Column and TEATEKIN7Column both refer to position 7 of their runs.
        ''' </summary>
        Public ReadOnly Property KOJOKIN1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN1
            End Get
        End Property

        Public ReadOnly Property KOJOKIN2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN2
            End Get
        End Property

        Public ReadOnly Property KOJOKIN3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN3
            End Get
        End Property

        Public ReadOnly Property KOJOKIN4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN4
            End Get
        End Property

        Public ReadOnly Property KOJOKIN5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN5
            End Get
        End Property

        Public ReadOnly Property KOJOKIN6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN6
            End Get
        End Property

        Public ReadOnly Property KOJOKIN7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN7
            End Get
        End Property

        Public ReadOnly Property KOJOKIN8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN8
            End Get
        End Property

        Public ReadOnly Property KOJOKIN9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN9
            End Get
        End Property

        Public ReadOnly Property KOJOKIN10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN10
            End Get
        End Property

        Public ReadOnly Property KOJOKIN11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN11
            End Get
        End Property

        Public ReadOnly Property KOJOKIN12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN12
            End Get
        End Property

        Public ReadOnly Property KOJOKIN13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN13
            End Get
        End Property

        Public ReadOnly Property KOJOKIN14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN14
            End Get
        End Property

        Public ReadOnly Property KOJOKIN15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN15
            End Get
        End Property

        Public ReadOnly Property KOJOKIN16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN16
            End Get
        End Property

        Public ReadOnly Property KOJOKIN17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN17
            End Get
        End Property

        Public ReadOnly Property KOJOKIN18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN18
            End Get
        End Property

        Public ReadOnly Property KOJOKIN19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN19
            End Get
        End Property

        Public ReadOnly Property KOJOKIN20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOKIN20
            End Get
        End Property

        ''' <summary>
        ''' TEATESURYO1Column through TEATESURYO20Column expose the third numbered run. Its number N
        ''' aligns with TEATEKINNColumn, as in TEATESURYO12Column with TEATEKIN12Column.
        ''' </summary>
        Public ReadOnly Property TEATESURYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO1
            End Get
        End Property

        Public ReadOnly Property TEATESURYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO2
            End Get
        End Property

        Public ReadOnly Property TEATESURYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO3
            End Get
        End Property

        Public ReadOnly Property TEATESURYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO4
            End Get
        End Property

        Public ReadOnly Property TEATESURYO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO5
            End Get
        End Property

        Public ReadOnly Property TEATESURYO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO6
            End Get
        End Property

        Public ReadOnly Property TEATESURYO7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO7
            End Get
        End Property

        Public ReadOnly Property TEATESURYO8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO8
            End Get
        End Property

        Public ReadOnly Property TEATESURYO9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO9
            End Get
        End Property

        Public ReadOnly Property TEATESURYO10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO10
            End Get
        End Property

        Public ReadOnly Property TEATESURYO11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO11
            End Get
        End Property

        Public ReadOnly Property TEATESURYO12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO12
            End Get
        End Property

        Public ReadOnly Property TEATESURYO13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO13
            End Get
        End Property

        Public ReadOnly Property TEATESURYO14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO14
            End Get
        End Property

        Public ReadOnly Property TEATESURYO15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO15
            End Get
        End Property

        Public ReadOnly Property TEATESURYO16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO16
            End Get
        End Property

        Public ReadOnly Property TEATESURYO17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO17
            End Get
        End Property

        Public ReadOnly Property TEATESURYO18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO18
            End Get
        End Property

        Public ReadOnly Property TEATESURYO19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO19
            End Get
        End Property

        Public ReadOnly Property TEATESURYO20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEATESURYO20
            End Get
        End Property

        ''' <summary>
        ''' KOJOSURYO1Column through KOJOSURYO20Column expose the fourth numbered run, aligned by
        ''' number with the KOJOKIN properties. KOJOSURYO20Column is the last numbered property,
        ''' since no run goes past 20.
        ''' </summary>
        Public ReadOnly Property KOJOSURYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO1
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO2
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO3
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO4
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO5
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO6
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO7
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO8
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO9
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO10
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO11
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO12
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO13
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO14
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO15
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO16
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO17
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO18
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO19
            End Get
        End Property

        Public ReadOnly Property KOJOSURYO20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOJOSURYO20
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) hides Count from property grids and design-time browsing. It remains an
        ''' ordinary public property for code.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                ' Count is a shortcut for Rows.Count. It is 0 for a freshly constructed or cloned
                ' table, because Clone copies no rows. It counts every row in the Rows collection,
                ' including rows marked as deleted that have not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

    End Class

    Partial Public Class ESKYUYO2RowChangeEvent
        ''' <summary>
        ''' Row returns the row the change event refers to, already typed as ESKYUYO2Row. Handlers
        ''' using the ESKYUYO2RowChangeEventHandler delegate can therefore read typed members
        ''' without casting.
        ''' </summary>
        Public ReadOnly Property Row() As ESKYUYO2Row
            Get
                ' The property returns the row stored in the event's field as is, so handlers see
                ' that row itself.
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Action reports what happened to the row as a DataRowAction value, for example Add,
        ''' Change or Delete. Handlers that react only to certain kinds of change should test this
        ''' value before reading Row.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                ' The stored action is returned unchanged. A handler that checks for Delete should
                ' be aware that some of the row's current values may not be readable once the row
                ' is deleted.
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

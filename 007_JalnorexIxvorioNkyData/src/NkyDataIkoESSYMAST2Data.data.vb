' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESSYMAST2Data
    ''' <summary>
    ''' Holds the typed table instance. It is set once by InitClass during construction and again by
    ''' InitVars on a clone, and the ESSYMAST2 property reads it back without any lookup by name.
    ''' </summary>
    Private tableESSYMAST2 As ESSYMAST2DataTable

    ''' <summary>
    ''' Builds the data set with its single typed table. InitClass runs between BeginInit and
    ''' EndInit, so the table is created and added while the DataSet is inside its
    ''' ISupportInitialize phase. The two calls stay paired around it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than searching Tables on each call, so it reflects whichever
    ''' of InitClass or InitVars ran last. It returns Nothing if InitVars found no table named
    ''' ESSYMAST2.
    ''' </summary>
    Public ReadOnly Property ESSYMAST2() As ESSYMAST2DataTable
        Get
            Return Me.tableESSYMAST2
        End Get
    End Property

    ''' <summary>
    ''' The base Clone copies the schema (tables, columns, constraints and relations) but no rows.
    ''' It returns an instance of this same derived type, which is what lets the CType succeed.
    ''' Column objects are not shared between the original and the copy, so indexing a row of the
    ''' clone with a column taken from the original table raises ArgumentException.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyDataIkoESSYMAST2Data = CType(MyBase.Clone(), NkyDataIkoESSYMAST2Data)
        ' The copy's typed field must be re-pointed at the table that the copy's Tables collection
        ' actually holds. Without InitVars, the ESSYMAST2 property on the clone could hand back a
        ' table that is not part of the clone.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Resynchronises the typed field with the Tables collection by name. It therefore has to run
    ''' after anything that replaces the collection's contents, as Clone does.
    ''' </summary>
    Friend Sub InitVars()
        ' The lookup string must match the TableName set in the table constructor. If the two
        ' differ, or the table has been removed, the field becomes Nothing. CType throws
        ' InvalidCastException if a table with this name exists but is a plain DataTable rather
        ' than an ESSYMAST2DataTable.
        Me.tableESSYMAST2 = CType(MyBase.Tables("ESSYMAST2"), ESSYMAST2DataTable)
        ' When no such table exists, this guard skips the table-level refresh instead of raising
        ' NullReferenceException here, and the ESSYMAST2 property then returns Nothing.
        If Me.tableESSYMAST2 IsNot Nothing Then
            ' Lets the table bring its own members in line once the DataSet-level field has been
            ' reassigned.
            Me.tableESSYMAST2.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Runs once, from the constructor. It names the DataSet and creates the single table,
    ''' assigning the field before the Add so that the field and the collection refer to the same
    ''' object.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyDataIkoESSYMAST2Data"
        Me.tableESSYMAST2 = New ESSYMAST2DataTable()
        ' Adding registers the table under the name its constructor gave it.
        ' DataTableCollection.Add throws DuplicateNameException when a table of that name is
        ' already present, so InitClass must not run a second time on the same instance.
        MyBase.Tables.Add(Me.tableESSYMAST2)
    End Sub

    Partial Public Class ESSYMAST2DataTable
        ''' <summary>
        ''' Builds the typed table, setting its name first and then running the table's own
        ''' InitClass inside a BeginInit/EndInit pair, in the same order the DataSet constructor
        ''' uses.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' The name is set before InitClass and before the DataSet adds the table, so the table
            ' already carries it when registered. It must equal the string used in InitVars;
            ' renaming only one of them leaves the typed field Nothing after a clone.
            Me.TableName = "ESSYMAST2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each Column accessor returns the DataColumn object itself, so callers can write
        ''' row(table.JimushoIDColumn) instead of repeating the name as a string. Each simply
        ''' returns its field and yields Nothing if that field was never assigned.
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
        ''' SCODE, SNO and SNAME are three independent columns. This class neither derives one from
        ''' another nor checks that they agree.
        ''' </summary>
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

        Public ReadOnly Property SNAMEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSNAME
            End Get
        End Property

        Public ReadOnly Property FURIGANEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFURIGANE
            End Get
        End Property

        ''' <summary>
        ''' YUKYU_SYUTOKU and YUKYU_CNV_FST_F share a prefix but are separate columns, each reached
        ''' only through its own accessor.
        ''' </summary>
        Public ReadOnly Property YUKYU_SYUTOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_SYUTOKU
            End Get
        End Property

        Public ReadOnly Property YUKYU_CNV_FST_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_CNV_FST_F
            End Get
        End Property

        ''' <summary>
        ''' The columns with this prefix are DAMY1 and DAMY3 to DAMY6, and the later one is spelled
        ''' DUMMY7. Code that addresses them by name string has to use these exact spellings,
        ''' because no DAMY2 or DAMY7 column is exposed here.
        ''' </summary>
        Public ReadOnly Property DAMY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY1
            End Get
        End Property

        ''' <summary>
        ''' KAIGO_JIKKO_F and SYAHO_JIKKO_F are distinct columns. Nothing in this class ties either
        ''' one to the SYAHO_KENKOKU or SYAHO_KOUSEIKU columns that follow.
        ''' </summary>
        Public ReadOnly Property KAIGO_JIKKO_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKAIGO_JIKKO_F
            End Get
        End Property

        Public ReadOnly Property SYAHO_JIKKO_FColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYAHO_JIKKO_F
            End Get
        End Property

        Public ReadOnly Property SYAHO_KENKOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYAHO_KENKOKU
            End Get
        End Property

        Public ReadOnly Property SYAHO_KOUSEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYAHO_KOUSEIKU
            End Get
        End Property

        Public ReadOnly Property SYOKUIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOKUI
            End Get
        End Property

        Public ReadOnly Property ADRESS1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnADRESS1
            End Get
        End Property

        Public ReadOnly Property ADRESS2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnADRESS2
            End Get
        End Property

        ''' <summary>
        ''' TEL1, TEL2 and TEL3 are three parallel columns with no combined value here. A loop over
        ''' them can use Columns("TEL" &amp; i) for i from 1 to 3, which reaches the same objects
        ''' these accessors return.
        ''' </summary>
        Public ReadOnly Property TEL1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEL1
            End Get
        End Property

        Public ReadOnly Property TEL2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEL2
            End Get
        End Property

        Public ReadOnly Property TEL3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEL3
            End Get
        End Property

        Public ReadOnly Property YOKINKUBUNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYOKINKUBUN
            End Get
        End Property

        Public ReadOnly Property SEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSEIKU
            End Get
        End Property

        ''' <summary>
        ''' BURTH and its BURTHYEAR, BURTHMONTH and BURTHDAY parts are four separate columns. No
        ''' code here keeps the whole value and the three parts in step, so code that changes one
        ''' has to set the others itself if they are meant to agree.
        ''' </summary>
        Public ReadOnly Property BURTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBURTH
            End Get
        End Property

        Public ReadOnly Property BURTHYEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBURTHYEAR
            End Get
        End Property

        Public ReadOnly Property BURTHMONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBURTHMONTH
            End Get
        End Property

        Public ReadOnly Property BURTHDAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBURTHDAY
            End Get
        End Property

        ''' <summary>
        ''' NYUSYA follows the same four-column pattern as BURTH, with NYUSYAYEAR, NYUSYAMONTH and
        ''' NYUSYADAY stored independently of it.
        ''' </summary>
        Public ReadOnly Property NYUSYAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNYUSYA
            End Get
        End Property

        Public ReadOnly Property NYUSYAYEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNYUSYAYEAR
            End Get
        End Property

        Public ReadOnly Property NYUSYAMONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNYUSYAMONTH
            End Get
        End Property

        Public ReadOnly Property NYUSYADAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNYUSYADAY
            End Get
        End Property

        ''' <summary>
        ''' TAISYA repeats the same split into a whole column and separate YEAR, MONTH and DAY
        ''' columns, again with nothing here linking them.
        ''' </summary>
        Public ReadOnly Property TAISYAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAISYA
            End Get
        End Property

        Public ReadOnly Property TAISYAYEARColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAISYAYEAR
            End Get
        End Property

        Public ReadOnly Property TAISYAMONTHColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAISYAMONTH
            End Get
        End Property

        Public ReadOnly Property TAISYADAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTAISYADAY
            End Get
        End Property

        Public ReadOnly Property T1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT1
            End Get
        End Property

        Public ReadOnly Property T2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnT2
            End Get
        End Property

        Public ReadOnly Property BIKOUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBIKOU
            End Get
        End Property

        Public ReadOnly Property DAMY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY3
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

        ''' <summary>
        ''' FREECODE1 to FREECODE5 are five parallel columns. The typed accessors cannot be indexed,
        ''' so a loop has to go through Columns by name; for example, Columns("FREECODE" &amp; 4)
        ''' returns the same object as FREECODE4Column.
        ''' </summary>
        Public ReadOnly Property FREECODE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREECODE1
            End Get
        End Property

        Public ReadOnly Property FREECODE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREECODE2
            End Get
        End Property

        Public ReadOnly Property FREECODE3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREECODE3
            End Get
        End Property

        Public ReadOnly Property FREECODE4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREECODE4
            End Get
        End Property

        Public ReadOnly Property FREECODE5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFREECODE5
            End Get
        End Property

        Public ReadOnly Property DAMY4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY4
            End Get
        End Property

        ''' <summary>
        ''' KOUZANO sits between DAMY4 and DAMY5, and the accessor order here follows the column
        ''' order.
        ''' </summary>
        Public ReadOnly Property KOUZANOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOUZANO
            End Get
        End Property

        Public ReadOnly Property DAMY5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY5
            End Get
        End Property

        Public ReadOnly Property HOKENCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHOKENC
            End Get
        End Property

        Public ReadOnly Property DAMY6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY6
            End Get
        End Property

        Public ReadOnly Property YAKSHCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYAKSHC
            End Get
        End Property

        ''' <summary>
        ''' TEKIYO1 and TEKIYO2 are two separate columns; neither is built from the other in this
        ''' class.
        ''' </summary>
        Public ReadOnly Property TEKIYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEKIYO1
            End Get
        End Property

        Public ReadOnly Property TEKIYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTEKIYO2
            End Get
        End Property

        ''' <summary>
        ''' From here on, ten NENCHO_ groups (NAME, ZOKUGARA, ZOKUNAME, BURTH, BURTHYEAR,
        ''' BURTHMONTH, BURTHDAY, NENREI, FUYO and DOKYO) each come as six columns numbered 1 to 6,
        ''' giving sixty columns in all. Slot i of group G can be reached by name, as in
        ''' Columns("NENCHO_NAME" &amp; 3), which matches NENCHO_NAME3Column.
        ''' </summary>
        Public ReadOnly Property NENCHO_NAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME1
            End Get
        End Property

        Public ReadOnly Property NENCHO_NAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME2
            End Get
        End Property

        Public ReadOnly Property NENCHO_NAME3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME3
            End Get
        End Property

        Public ReadOnly Property NENCHO_NAME4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME4
            End Get
        End Property

        Public ReadOnly Property NENCHO_NAME5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME5
            End Get
        End Property

        Public ReadOnly Property NENCHO_NAME6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NAME6
            End Get
        End Property

        ''' <summary>
        ''' The ZOKUGARA columns carry the same numeric suffixes as the NAME columns. Nothing in
        ''' this class relates a value in one numbered column to the column with the same number in
        ''' another group.
        ''' </summary>
        Public ReadOnly Property NENCHO_ZOKUGARA1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA1
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUGARA2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA2
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUGARA3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA3
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUGARA4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA4
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUGARA5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA5
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUGARA6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUGARA6
            End Get
        End Property

        ''' <summary>
        ''' ZOKUNAME is a group of its own, separate from ZOKUGARA despite the similar name, so each
        ''' of the six must be read through its own accessor.
        ''' </summary>
        Public ReadOnly Property NENCHO_ZOKUNAME1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME1
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUNAME2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME2
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUNAME3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME3
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUNAME4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME4
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUNAME5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME5
            End Get
        End Property

        Public ReadOnly Property NENCHO_ZOKUNAME6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_ZOKUNAME6
            End Get
        End Property

        ''' <summary>
        ''' DUMMY7 sits between the ZOKUNAME and BURTH groups and is spelled DUMMY, not DAMY like
        ''' DAMY1 and DAMY3 to DAMY6. A name-based lookup must use the exact spelling.
        ''' </summary>
        Public ReadOnly Property DUMMY7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDUMMY7
            End Get
        End Property

        ''' <summary>
        ''' For each of the six slots, NENCHO_BURTHn stands beside NENCHO_BURTHYEARn,
        ''' NENCHO_BURTHMONTHn and NENCHO_BURTHDAYn. This repeats the four-column split used for
        ''' BURTH, with no code here keeping the four consistent.
        ''' </summary>
        Public ReadOnly Property NENCHO_BURTH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH1
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH2
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTH3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH3
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTH4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH4
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTH5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH5
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTH6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTH6
            End Get
        End Property

        ''' <summary>
        ''' The YEAR columns run 1 to 6 in the same order as the BURTH columns above, so suffix 2
        ''' here lines up with NENCHO_BURTH2 only by name.
        ''' </summary>
        Public ReadOnly Property NENCHO_BURTHYEAR1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR1
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHYEAR2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR2
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHYEAR3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR3
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHYEAR4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR4
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHYEAR5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR5
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHYEAR6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHYEAR6
            End Get
        End Property

        ''' <summary>
        ''' The MONTH columns are stored on their own; no value here is computed from NENCHO_BURTHn
        ''' or checked against it.
        ''' </summary>
        Public ReadOnly Property NENCHO_BURTHMONTH1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH1
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHMONTH2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH2
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHMONTH3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH3
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHMONTH4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH4
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHMONTH5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH5
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHMONTH6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHMONTH6
            End Get
        End Property

        ''' <summary>
        ''' The DAY columns complete the split. Changing NENCHO_BURTH1 leaves NENCHO_BURTHDAY1
        ''' unchanged unless the caller also writes it.
        ''' </summary>
        Public ReadOnly Property NENCHO_BURTHDAY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY1
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHDAY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY2
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHDAY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY3
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHDAY4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY4
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHDAY5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY5
            End Get
        End Property

        Public ReadOnly Property NENCHO_BURTHDAY6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_BURTHDAY6
            End Get
        End Property

        ''' <summary>
        ''' The NENREI columns are stored values, not computed from the NENCHO_BURTH columns. Each
        ''' holds whatever was loaded or last written.
        ''' </summary>
        Public ReadOnly Property NENCHO_NENREI1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI1
            End Get
        End Property

        Public ReadOnly Property NENCHO_NENREI2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI2
            End Get
        End Property

        Public ReadOnly Property NENCHO_NENREI3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI3
            End Get
        End Property

        Public ReadOnly Property NENCHO_NENREI4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI4
            End Get
        End Property

        Public ReadOnly Property NENCHO_NENREI5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI5
            End Get
        End Property

        Public ReadOnly Property NENCHO_NENREI6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_NENREI6
            End Get
        End Property

        ''' <summary>
        ''' The six FUYO columns follow the same 1-to-6 numbering as the other NENCHO_ groups.
        ''' </summary>
        Public ReadOnly Property NENCHO_FUYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO1
            End Get
        End Property

        Public ReadOnly Property NENCHO_FUYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO2
            End Get
        End Property

        Public ReadOnly Property NENCHO_FUYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO3
            End Get
        End Property

        Public ReadOnly Property NENCHO_FUYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO4
            End Get
        End Property

        Public ReadOnly Property NENCHO_FUYO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO5
            End Get
        End Property

        Public ReadOnly Property NENCHO_FUYO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_FUYO6
            End Get
        End Property

        ''' <summary>
        ''' The six DOKYO columns close the NENCHO_ groups; slot 6 here is the last numbered column
        ''' this class exposes.
        ''' </summary>
        Public ReadOnly Property NENCHO_DOKYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO1
            End Get
        End Property

        Public ReadOnly Property NENCHO_DOKYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO2
            End Get
        End Property

        Public ReadOnly Property NENCHO_DOKYO3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO3
            End Get
        End Property

        Public ReadOnly Property NENCHO_DOKYO4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO4
            End Get
        End Property

        Public ReadOnly Property NENCHO_DOKYO5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO5
            End Get
        End Property

        Public ReadOnly Property NENCHO_DOKYO6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENCHO_DOKYO6
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) hides Count from designer property grids. The value comes from
        ''' Rows.Count, which still includes rows marked Deleted until AcceptChanges removes them,
        ''' but not rows made by NewRow and never added. For example, with 3 loaded rows and one
        ''' Delete(), Count stays 3 until AcceptChanges makes it 2; deleting a row that is still in
        ''' the Added state removes it at once.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

    End Class

End Class

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyDataIkoESKYMAST2Data
    ''' <summary>
    ''' Holds the one typed table of this DataSet; InitClass sets it when the DataSet is built, and
    ''' InitVars sets it again after cloning, so it always refers to whichever table the Tables
    ''' collection holds under the name "ESKYMAST2".
    ''' </summary>
    Private tableESKYMAST2 As ESKYMAST2DataTable

    ''' <summary>
    ''' Builds the DataSet with its table already in place, so callers can fill ESKYMAST2 straight
    ''' away without adding tables or columns themselves.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' InitClass runs between BeginInit and EndInit, so the DataSet finishes setting up the
        ' tables added inside that bracket only once EndInit is reached, instead of after each
        ' single addition.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the typed table kept in the field, not a fresh lookup in Tables, so it gives Nothing
    ''' if InitVars found no table named "ESKYMAST2"; code that walks the columns by position should
    ''' read them through this table after Arrange has ordered them.
    ''' </summary>
    Public ReadOnly Property ESKYMAST2() As ESKYMAST2DataTable
        Get
            Return Me.tableESKYMAST2
        End Get
    End Property

    ''' <summary>
    ''' Copies the structure of the DataSet, not its rows, and then binds the typed field to the
    ''' clone's own table so the ESKYMAST2 property of the copy works on the copy and not on the
    ''' source.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The cast works because the base Clone creates an object of the same runtime type as the
        ' DataSet being cloned, here NkyDataIkoESKYMAST2Data.
        Dim cln As NkyDataIkoESKYMAST2Data = CType(MyBase.Clone(), NkyDataIkoESKYMAST2Data)
        ' Without this call the clone's tableESKYMAST2 would still hold whatever its constructor
        ' put there, which need not be the table that ends up in the clone's Tables collection.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds the typed field by table name and passes the step on to the table when one exists;
    ''' Clone depends on it, and any other code that swaps tables in Tables must call it so the
    ''' ESKYMAST2 property stays in step.
    ''' </summary>
    Friend Sub InitVars()
        ' Looks the table up by the name the table's constructor gives it; if the name changes in
        ' one place, it must change in the other as well. A table of that name that is a plain
        ' DataTable, not ESKYMAST2DataTable, makes the CType throw InvalidCastException.
        Me.tableESKYMAST2 = CType(MyBase.Tables("ESKYMAST2"), ESKYMAST2DataTable)
        ' When no table of that name exists, the field stays Nothing and the table's own InitVars
        ' is skipped, so there is no null reference here; instead the ESKYMAST2 property returns
        ' Nothing to its callers.
        If Me.tableESKYMAST2 IsNot Nothing Then
            Me.tableESKYMAST2.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Runs once from the constructor; calling it again would try to add a second table named
    ''' "ESKYMAST2", which the Tables collection rejects with a DuplicateNameException.
    ''' </summary>
    Private Sub InitClass()
        ' This name is the same as the class name, so a DataSet written out as XML with it carries
        ' a root element of that name.
        Me.DataSetName = "NkyDataIkoESKYMAST2Data"
        ' Creates the table before adding it so the field and the Tables entry are the same object
        ' from the start; the table's constructor has already set its name to "ESKYMAST2".
        Me.tableESKYMAST2 = New ESKYMAST2DataTable()
        MyBase.Tables.Add(Me.tableESKYMAST2)
    End Sub

    Partial Public Class ESKYMAST2DataTable
        ''' <summary>
        ''' Gives the table its name and then sets it up between BeginInit and EndInit, so a new
        ''' table arrives named and initialised before the DataSet adds it.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' The name is set first because InitVars of the DataSet finds this table only by the
            ' name "ESKYMAST2".
            Me.TableName = "ESKYMAST2"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each column property returns the stored DataColumn object, not a column at a fixed
        ''' position. Arrange in NkyDataIkoCsvLayout moves columns with SetOrdinal, so if the CSV
        ''' fields are "NaibuID,JimushoID", NaibuID gets ordinal 0 and JimushoID gets ordinal 1.
        ''' This property still returns the same column, now at Ordinal 1, so reads by name survive
        ''' the reordering and reads by position follow the CSV.
        ''' </summary>
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        ''' <summary>
        ''' Like JimushoID, this column must keep a name that matches a CSV field exactly; if the
        ''' name differs, Arrange adds a separate String column for that field, and this column is
        ''' left outside the CSV order.
        ''' </summary>
        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        ''' <summary>
        ''' The columns from SCODE onward are exposed in the same way, one property per column, each
        ''' returning its stored field with no check; a column renamed here needs the same name in
        ''' the SQL and in the CSV field list to line up.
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

        Public ReadOnly Property KYUYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKYUYOKU
            End Get
        End Property

        Public ReadOnly Property ZEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZEIKU
            End Get
        End Property

        Public ReadOnly Property HAIGUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAIGU
            End Get
        End Property

        ''' <summary>
        ''' DAMY1 is exposed like any other column, so a CSV field list that names it puts it in its
        ''' own position and keeps the fields after it in their order.
        ''' </summary>
        Public ReadOnly Property DAMY1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY1
            End Get
        End Property

        Public ReadOnly Property TOKUFUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOKUFU
            End Get
        End Property

        Public ReadOnly Property ROZINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROZIN
            End Get
        End Property

        Public ReadOnly Property RDOKYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRDOKYO
            End Get
        End Property

        Public ReadOnly Property SYOGAIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOGAI
            End Get
        End Property

        Public ReadOnly Property SDOKYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSDOKYO
            End Get
        End Property

        Public ReadOnly Property TOKUSYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOKUSYO
            End Get
        End Property

        Public ReadOnly Property TDOKYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTDOKYO
            End Get
        End Property

        Public ReadOnly Property HSYOGAIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSYOGAI
            End Get
        End Property

        Public ReadOnly Property HTOKUSYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHTOKUSYO
            End Get
        End Property

        Public ReadOnly Property HRONENColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHRONEN
            End Get
        End Property

        Public ReadOnly Property HKAFUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHKAFU
            End Get
        End Property

        Public ReadOnly Property HGAKUSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHGAKUSEI
            End Get
        End Property

        Public ReadOnly Property HAISYOGAIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAISYOGAI
            End Get
        End Property

        Public ReadOnly Property HAITOKUSYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHAITOKUSYO
            End Get
        End Property

        ''' <summary>
        ''' DAMY2 sits between the HAITOKUSYO and BASEKYU properties; like DAMY1 it is a named
        ''' column with its own property, so the CSV field list can give it a position.
        ''' </summary>
        Public ReadOnly Property DAMY2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY2
            End Get
        End Property

        Public ReadOnly Property BASEKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBASEKYU
            End Get
        End Property

        ''' <summary>
        ''' The four TIMEOUT columns (HF, HS, KF, KS) are distinct names, so Arrange places each one
        ''' by its own field in the CSV.
        ''' </summary>
        Public ReadOnly Property HFTIMEOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHFTIMEOUT
            End Get
        End Property

        Public ReadOnly Property HSTIMEOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTIMEOUT
            End Get
        End Property

        Public ReadOnly Property KFTIMEOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKFTIMEOUT
            End Get
        End Property

        Public ReadOnly Property KSTIMEOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKSTIMEOUT
            End Get
        End Property

        Public ReadOnly Property KEKKINTANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKEKKINTAN
            End Get
        End Property

        Public ReadOnly Property FUSYUROTANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUSYUROTAN
            End Get
        End Property

        Public ReadOnly Property TUKINKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTUKINKU
            End Get
        End Property

        Public ReadOnly Property OTOFUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTOFU
            End Get
        End Property

        Public ReadOnly Property HYOZYUNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHYOZYUN
            End Get
        End Property

        Public ReadOnly Property KENHOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKENHO
            End Get
        End Property

        Public ReadOnly Property KOSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOSEI
            End Get
        End Property

        Public ReadOnly Property NENKINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNENKIN
            End Get
        End Property

        Public ReadOnly Property KOYOKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKOYOKU
            End Get
        End Property

        Public ReadOnly Property ZYUMINZEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZYUMINZEI
            End Get
        End Property

        Public ReadOnly Property ROKUSAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnROKUSA
            End Get
        End Property

        Public ReadOnly Property OTURANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTURAN
            End Get
        End Property

        Public ReadOnly Property IRAICODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIRAICODE
            End Get
        End Property

        Public ReadOnly Property FURIKOMICODEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFURIKOMICODE
            End Get
        End Property

        ''' <summary>
        ''' TEATEKIN1 through TEATEKIN20 form twenty numbered columns; the number is part of the
        ''' column name, so a CSV that lists them out of numeric order still maps each field to the
        ''' matching column, because Arrange matches by name.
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
        ''' KOJOKIN1 through KOJOKIN20 follow the same numbered pattern as TEATEKIN, twenty columns
        ''' in all; a field list that names, say, KOJOKIN21 gets a new String column from Arrange,
        ''' not one of these typed columns.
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

        Public ReadOnly Property FUYOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYO
            End Get
        End Property

        ''' <summary>
        ''' FUYOSOSU1 through FUYOSOSU12 give twelve numbered columns; these differ from the four
        ''' SYOYO_FUYOSOSU columns further down, and the two sets are matched by full name, not by
        ''' number.
        ''' </summary>
        Public ReadOnly Property FUYOSOSU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU1
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU2
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU3
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU4
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU5
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU6
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU7
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU8
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU9
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU10
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU11
            End Get
        End Property

        Public ReadOnly Property FUYOSOSU12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUYOSOSU12
            End Get
        End Property

        ''' <summary>
        ''' SIKYU1 through SIKYU12 are twelve numbered columns, kept apart from the four SYOYO_SIKYU
        ''' columns by their names.
        ''' </summary>
        Public ReadOnly Property SIKYU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU1
            End Get
        End Property

        Public ReadOnly Property SIKYU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU2
            End Get
        End Property

        Public ReadOnly Property SIKYU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU3
            End Get
        End Property

        Public ReadOnly Property SIKYU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU4
            End Get
        End Property

        Public ReadOnly Property SIKYU5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU5
            End Get
        End Property

        Public ReadOnly Property SIKYU6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU6
            End Get
        End Property

        Public ReadOnly Property SIKYU7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU7
            End Get
        End Property

        Public ReadOnly Property SIKYU8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU8
            End Get
        End Property

        Public ReadOnly Property SIKYU9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU9
            End Get
        End Property

        Public ReadOnly Property SIKYU10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU10
            End Get
        End Property

        Public ReadOnly Property SIKYU11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU11
            End Get
        End Property

        Public ReadOnly Property SIKYU12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSIKYU12
            End Get
        End Property

        ''' <summary>
        ''' YUKYU and the later YUKYU_ZENYUKYUZAN are separate columns; the name match in Arrange
        ''' needs the whole name, so the shared prefix does not link them.
        ''' </summary>
        Public ReadOnly Property YUKYUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU
            End Get
        End Property

        ''' <summary>
        ''' TOKUFU2 is a column of its own beside TOKUFU; the CSV must name each one exactly for
        ''' both to take a position.
        ''' </summary>
        Public ReadOnly Property TOKUFU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTOKUFU2
            End Get
        End Property

        ''' <summary>
        ''' DAMY3 is the third of the DAMY columns and is handled like the other two.
        ''' </summary>
        Public ReadOnly Property DAMY3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDAMY3
            End Get
        End Property

        Public ReadOnly Property SYUSEIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYUSEI
            End Get
        End Property

        ''' <summary>
        ''' RDOKYO1 and RDOKYO2 are columns separate from RDOKYO, so a field list must name all
        ''' three for each to get its position.
        ''' </summary>
        Public ReadOnly Property RDOKYO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRDOKYO1
            End Get
        End Property

        Public ReadOnly Property RDOKYO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnRDOKYO2
            End Get
        End Property

        Public ReadOnly Property SEIKUColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSEIKU
            End Get
        End Property

        Public ReadOnly Property YUKYU_ZENYUKYUZANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYUKYU_ZENYUKYUZAN
            End Get
        End Property

        ''' <summary>
        ''' The SYOYO_ columns come as two sets of four, SYOYO_FUYOSOSU1 to 4 and SYOYO_SIKYU1 to 4,
        ''' each ending in its own number.
        ''' </summary>
        Public ReadOnly Property SYOYO_FUYOSOSU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_FUYOSOSU1
            End Get
        End Property

        Public ReadOnly Property SYOYO_FUYOSOSU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_FUYOSOSU2
            End Get
        End Property

        Public ReadOnly Property SYOYO_FUYOSOSU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_FUYOSOSU3
            End Get
        End Property

        Public ReadOnly Property SYOYO_FUYOSOSU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_FUYOSOSU4
            End Get
        End Property

        Public ReadOnly Property SYOYO_SIKYU1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_SIKYU1
            End Get
        End Property

        Public ReadOnly Property SYOYO_SIKYU2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_SIKYU2
            End Get
        End Property

        Public ReadOnly Property SYOYO_SIKYU3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_SIKYU3
            End Get
        End Property

        Public ReadOnly Property SYOYO_SIKYU4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSYOYO_SIKYU4
            End Get
        End Property

        ''' <summary>
        ''' RowVersion, LastUpdateUserID and LastUpdateTime close the list of column properties;
        ''' they are exposed the same way as the data columns, so Arrange can place them if the CSV
        ''' names them, and otherwise they keep whatever ordinals the earlier SetOrdinal calls leave
        ''' them.
        ''' </summary>
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        ''' <summary>
        ''' Like RowVersion, this column is reached only through its stored field, so its Ordinal
        ''' may change after Arrange while the property still returns it.
        ''' </summary>
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        ''' <summary>
        ''' LastUpdateTime is the last column property; its ordinal after Arrange depends only on
        ''' whether the CSV field list names it.
        ''' </summary>
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Hidden from designers and property grids, this gives the same number as Rows.Count, with
        ''' 0 for an empty table and counting rows that are marked deleted but not yet removed by
        ''' AcceptChanges.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The default property, so table(i) returns the i-th row already typed as ESKYMAST2Row; an
        ''' index below 0 or at least Count makes Rows throw IndexOutOfRangeException, and a row
        ''' that is not an ESKYMAST2Row would make the CType throw InvalidCastException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ESKYMAST2Row
            Get
                Return CType(Me.Rows(index), ESKYMAST2Row)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the table's row change events, declared with
        ''' ESKYMAST2RowChangeEventHandler so handlers can be attached for this table's rows by
        ''' these names.
        ''' </summary>
        Public Event ESKYMAST2RowChanging As ESKYMAST2RowChangeEventHandler

        Public Event ESKYMAST2RowChanged As ESKYMAST2RowChangeEventHandler

        Public Event ESKYMAST2RowDeleting As ESKYMAST2RowChangeEventHandler

        Public Event ESKYMAST2RowDeleted As ESKYMAST2RowChangeEventHandler

        ''' <summary>
        ''' Adds a row created for this table; Rows.Add throws ArgumentException if the row already
        ''' belongs to this or another table, and throws ConstraintException if it breaks a
        ''' constraint, leaving the table without the row in either case.
        ''' </summary>
        Public Overloads Sub AddESKYMAST2Row(ByVal row As ESKYMAST2Row)
            Me.Rows.Add(row)
        End Sub

    End Class

End Class

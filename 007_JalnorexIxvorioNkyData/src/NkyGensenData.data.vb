' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyGensenData
    ''' <summary>
    ''' The one typed table of this DataSet. The constructor fills it through InitClass, Clone fills
    ''' it again through InitVars, and the M_NkyGensen property hands out exactly this reference.
    ''' </summary>
    Private tableM_NkyGensen As M_NkyGensenDataTable

    ''' <summary>
    ''' Builds the schema between BeginInit and EndInit, the DataSet's ISupportInitialize bracket,
    ''' so the table is added while the set is in initialization mode and setup is completed once
    ''' everything is in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        ' Must run between BeginInit and EndInit so the table exists and is registered before the
        ' set leaves initialization mode.
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking up Tables("M_NkyGensen") on each call. On a
    ''' cloned set it matches the clone's Tables collection only because Clone calls InitVars before
    ''' returning.
    ''' </summary>
    Public ReadOnly Property M_NkyGensen() As M_NkyGensenDataTable
        Get
            Return Me.tableM_NkyGensen
        End Get
    End Property

    ''' <summary>
    ''' The base Clone yields a copy of the schema without rows. The cast relies on that copy having
    ''' the same runtime type as this set. InitVars is then called on the copy so its cached field
    ''' is re-read from the copy's own Tables collection before anyone uses the M_NkyGensen
    ''' property.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyGensenData = CType(MyBase.Clone(), NkyGensenData)
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Re-binds the cached table reference from the Tables collection, as Clone needs. The lookup
    ''' is by the name "M_NkyGensen", which must equal the TableName the table constructor sets. If
    ''' no table has that name, the field becomes Nothing, the nested call is skipped and the
    ''' M_NkyGensen property returns Nothing.
    ''' </summary>
    Friend Sub InitVars()
        ' CType of Nothing gives Nothing. A table with this name but a plain DataTable type would
        ' make the cast throw InvalidCastException.
        Me.tableM_NkyGensen = CType(MyBase.Tables("M_NkyGensen"), M_NkyGensenDataTable)
        If Me.tableM_NkyGensen IsNot Nothing Then
            ' Passes the re-binding on to the table's own InitVars, so cached references at both
            ' levels refer to the same instance.
            Me.tableM_NkyGensen.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Called from the constructor. Names the set, creates the typed table and registers it. The
    ''' registration is what lets InitVars later find the table by name.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyGensenData"
        Me.tableM_NkyGensen = New M_NkyGensenDataTable()
        ' Tables.Add throws DuplicateNameException if a table with the same name is already in the
        ' set, so this step belongs on a fresh instance.
        MyBase.Tables.Add(Me.tableM_NkyGensen)
    End Sub

    ''' <summary>
    ''' Handler signature shared by the table's four row events. The second argument carries the
    ''' typed row together with its DataRowAction.
    ''' </summary>
    Public Delegate Sub M_NkyGensenRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyGensenRowChangeEvent)

    Partial Public Class M_NkyGensenDataTable
        ''' <summary>
        ''' Cached column objects, read back through the matching Column properties. JimushoID,
        ''' NaibuID and KanriID are the three cells FindByJimushoIDNaibuIDKanriID compares, against
        ''' a String, an Integer and an Integer argument respectively.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnShubetsuOver As Global.System.Data.DataColumn

        Private columnShubetsuUnder As Global.System.Data.DataColumn

        Private columnShiharaiKingakuUchi As Global.System.Data.DataColumn

        Private columnShiharaiKingaku As Global.System.Data.DataColumn

        Private columnShiharaiKingakuKbn As Global.System.Data.DataColumn

        Private columnShotokuKojogoKingaku As Global.System.Data.DataColumn

        Private columnShotokuKojoTotal As Global.System.Data.DataColumn

        Private columnGensenChoshuZeiUchi As Global.System.Data.DataColumn

        Private columnSanshutsuShotokuzeigaku As Global.System.Data.DataColumn

        Private columnNenchoNenzeigaku As Global.System.Data.DataColumn

        Private columnGensenChoshuZei As Global.System.Data.DataColumn

        Private columnZeigakuTotal As Global.System.Data.DataColumn

        Private columnSashihikiKafusokugaku As Global.System.Data.DataColumn

        Private columnKojoTaishoHaigushaUmu As Global.System.Data.DataColumn

        Private columnHaiTokubetsuKojo As Global.System.Data.DataColumn

        Private columnFuyoTokuteiSu As Global.System.Data.DataColumn

        Private columnFuyoTokuteiSuJu As Global.System.Data.DataColumn

        Private columnFuyoRojinSuUchi As Global.System.Data.DataColumn

        Private columnFuyoRojinSu As Global.System.Data.DataColumn

        Private columnFuyoRojinSuJu As Global.System.Data.DataColumn

        Private columnFuyoOtherSu As Global.System.Data.DataColumn

        Private columnFuyoOtherSuJu As Global.System.Data.DataColumn

        Private columnNenshoSu As Global.System.Data.DataColumn

        Private columnNenshoSuKbn As Global.System.Data.DataColumn

        Private columnShogaiTokubetsuSuUchi As Global.System.Data.DataColumn

        Private columnShogaiTokubetsuSuUchiKbn As Global.System.Data.DataColumn

        Private columnShogaiTokubetsuSu As Global.System.Data.DataColumn

        Private columnShogaiTokubetsuSuKbn As Global.System.Data.DataColumn

        Private columnShogaiOtherSu As Global.System.Data.DataColumn

        Private columnShogaiOtherSuKbn As Global.System.Data.DataColumn

        Private columnHiKyojushaSu As Global.System.Data.DataColumn

        Private columnHiKyojushaSuKbn As Global.System.Data.DataColumn

        Private columnShakaiHokenryoUchi As Global.System.Data.DataColumn

        Private columnShakaiHokenryoUchiKbn As Global.System.Data.DataColumn

        Private columnShakaiHokenryo As Global.System.Data.DataColumn

        Private columnShakaiHokenryoKbn As Global.System.Data.DataColumn

        Private columnSeimeiHokenKojo As Global.System.Data.DataColumn

        Private columnJishinHokenKojo As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojo As Global.System.Data.DataColumn

        Private columnTekiyo As Global.System.Data.DataColumn

        Private columnTekiyoKbn As Global.System.Data.DataColumn

        Private columnTekiyoZenshoku1 As Global.System.Data.DataColumn

        Private columnTekiyoZenshoku2 As Global.System.Data.DataColumn

        Private columnSeimeiHokenryoNew As Global.System.Data.DataColumn

        Private columnSeimeiHokenryoOld As Global.System.Data.DataColumn

        Private columnKaigoIryoHokenryo As Global.System.Data.DataColumn

        Private columnKojinNenkinHokenryoNew As Global.System.Data.DataColumn

        Private columnKojinNenkinHokenryoOld As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojoTekiyoSu As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojoTekiyoSuKbn As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojoKanogaku As Global.System.Data.DataColumn

        ''' <summary>
        ''' The columns ending in 1 and those ending in 2 form two parallel groups of four fields
        ''' each. Of these, the row gives IsNull/SetNull helpers for KyojuKaishiYmd1 and
        ''' KyojuKaishiYmd2.
        ''' </summary>
        Private columnKyojuKaishiYmd1 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokuteiKbn1 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojoKbn1 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinNenmatsuZandaka1 As Global.System.Data.DataColumn

        Private columnKyojuKaishiYmd2 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokuteiKbn2 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinTokubetsuKojoKbn2 As Global.System.Data.DataColumn

        Private columnJutakuKariireKinNenmatsuZandaka2 As Global.System.Data.DataColumn

        Private columnHaiNameFurigana As Global.System.Data.DataColumn

        Private columnHaiName As Global.System.Data.DataColumn

        Private columnHaiKokugaiFuyoKbn As Global.System.Data.DataColumn

        Private columnHaiGokeiShotoku As Global.System.Data.DataColumn

        Private columnKokuminNenkinHokenryo As Global.System.Data.DataColumn

        Private columnKyuChokiSongaiHokenryo As Global.System.Data.DataColumn

        Private columnMiseinenKbn As Global.System.Data.DataColumn

        Private columnForeignKbn As Global.System.Data.DataColumn

        Private columnShiboTaishokuKbn As Global.System.Data.DataColumn

        Private columnSaigaishaKbn As Global.System.Data.DataColumn

        Private columnShushokuKbn As Global.System.Data.DataColumn

        Private columnTaishokuKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' ShushokuYmd and TaishokuYmd also have IsNull/SetNull pairs on the row, so code reading
        ''' them should test for DBNull first.
        ''' </summary>
        Private columnShushokuYmd As Global.System.Data.DataColumn

        Private columnTaishokuYmd As Global.System.Data.DataColumn

        Private columnPrtGakuseiKbn As Global.System.Data.DataColumn

        Private columnPrtKafuKbn As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' Sets TableName before InitClass, so the table already carries the name that the
        ''' DataSet's InitVars searches for. The BeginInit/EndInit bracket around column setup has
        ''' the same role as in the DataSet constructor.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyGensen"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each Column property returns its cached DataColumn. Callers can then index a row as
        ''' row(table.JimushoIDColumn) instead of passing a string name, which skips the name lookup
        ''' and turns a misspelt column into a compile error.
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property ShubetsuOverColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShubetsuOver
            End Get
        End Property

        Public ReadOnly Property ShubetsuUnderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShubetsuUnder
            End Get
        End Property

        Public ReadOnly Property ShiharaiKingakuUchiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKingakuUchi
            End Get
        End Property

        Public ReadOnly Property ShiharaiKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKingaku
            End Get
        End Property

        Public ReadOnly Property ShiharaiKingakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKingakuKbn
            End Get
        End Property

        Public ReadOnly Property ShotokuKojogoKingakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuKojogoKingaku
            End Get
        End Property

        Public ReadOnly Property ShotokuKojoTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuKojoTotal
            End Get
        End Property

        Public ReadOnly Property GensenChoshuZeiUchiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenChoshuZeiUchi
            End Get
        End Property

        Public ReadOnly Property SanshutsuShotokuzeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSanshutsuShotokuzeigaku
            End Get
        End Property

        Public ReadOnly Property NenchoNenzeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoNenzeigaku
            End Get
        End Property

        Public ReadOnly Property GensenChoshuZeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenChoshuZei
            End Get
        End Property

        Public ReadOnly Property ZeigakuTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigakuTotal
            End Get
        End Property

        Public ReadOnly Property SashihikiKafusokugakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSashihikiKafusokugaku
            End Get
        End Property

        Public ReadOnly Property KojoTaishoHaigushaUmuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoTaishoHaigushaUmu
            End Get
        End Property

        Public ReadOnly Property HaiTokubetsuKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiTokubetsuKojo
            End Get
        End Property

        Public ReadOnly Property FuyoTokuteiSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteiSu
            End Get
        End Property

        Public ReadOnly Property FuyoTokuteiSuJuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoTokuteiSuJu
            End Get
        End Property

        Public ReadOnly Property FuyoRojinSuUchiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRojinSuUchi
            End Get
        End Property

        Public ReadOnly Property FuyoRojinSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRojinSu
            End Get
        End Property

        Public ReadOnly Property FuyoRojinSuJuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoRojinSuJu
            End Get
        End Property

        Public ReadOnly Property FuyoOtherSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoOtherSu
            End Get
        End Property

        Public ReadOnly Property FuyoOtherSuJuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyoOtherSuJu
            End Get
        End Property

        Public ReadOnly Property NenshoSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenshoSu
            End Get
        End Property

        Public ReadOnly Property NenshoSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenshoSuKbn
            End Get
        End Property

        Public ReadOnly Property ShogaiTokubetsuSuUchiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiTokubetsuSuUchi
            End Get
        End Property

        Public ReadOnly Property ShogaiTokubetsuSuUchiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiTokubetsuSuUchiKbn
            End Get
        End Property

        Public ReadOnly Property ShogaiTokubetsuSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiTokubetsuSu
            End Get
        End Property

        Public ReadOnly Property ShogaiTokubetsuSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiTokubetsuSuKbn
            End Get
        End Property

        Public ReadOnly Property ShogaiOtherSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiOtherSu
            End Get
        End Property

        Public ReadOnly Property ShogaiOtherSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShogaiOtherSuKbn
            End Get
        End Property

        Public ReadOnly Property HiKyojushaSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiKyojushaSu
            End Get
        End Property

        Public ReadOnly Property HiKyojushaSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHiKyojushaSuKbn
            End Get
        End Property

        Public ReadOnly Property ShakaiHokenryoUchiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShakaiHokenryoUchi
            End Get
        End Property

        Public ReadOnly Property ShakaiHokenryoUchiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShakaiHokenryoUchiKbn
            End Get
        End Property

        Public ReadOnly Property ShakaiHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShakaiHokenryo
            End Get
        End Property

        Public ReadOnly Property ShakaiHokenryoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShakaiHokenryoKbn
            End Get
        End Property

        Public ReadOnly Property SeimeiHokenKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeimeiHokenKojo
            End Get
        End Property

        Public ReadOnly Property JishinHokenKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJishinHokenKojo
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojo
            End Get
        End Property

        Public ReadOnly Property TekiyoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyo
            End Get
        End Property

        Public ReadOnly Property TekiyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyoKbn
            End Get
        End Property

        Public ReadOnly Property TekiyoZenshoku1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyoZenshoku1
            End Get
        End Property

        Public ReadOnly Property TekiyoZenshoku2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnTekiyoZenshoku2
            End Get
        End Property

        Public ReadOnly Property SeimeiHokenryoNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeimeiHokenryoNew
            End Get
        End Property

        Public ReadOnly Property SeimeiHokenryoOldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeimeiHokenryoOld
            End Get
        End Property

        Public ReadOnly Property KaigoIryoHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaigoIryoHokenryo
            End Get
        End Property

        Public ReadOnly Property KojinNenkinHokenryoNewColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojinNenkinHokenryoNew
            End Get
        End Property

        Public ReadOnly Property KojinNenkinHokenryoOldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojinNenkinHokenryoOld
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoTekiyoSuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojoTekiyoSu
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoTekiyoSuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojoTekiyoSuKbn
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoKanogakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojoKanogaku
            End Get
        End Property

        ''' <summary>
        ''' KyojuKaishiYmd1Column is the column IsKyojuKaishiYmd1Null and SetKyojuKaishiYmd1Null on
        ''' the row resolve through, via its ColumnName.
        ''' </summary>
        Public ReadOnly Property KyojuKaishiYmd1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyojuKaishiYmd1
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokuteiKbn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokuteiKbn1
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoKbn1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojoKbn1
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinNenmatsuZandaka1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinNenmatsuZandaka1
            End Get
        End Property

        Public ReadOnly Property KyojuKaishiYmd2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyojuKaishiYmd2
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokuteiKbn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokuteiKbn2
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinTokubetsuKojoKbn2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinTokubetsuKojoKbn2
            End Get
        End Property

        Public ReadOnly Property JutakuKariireKinNenmatsuZandaka2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJutakuKariireKinNenmatsuZandaka2
            End Get
        End Property

        Public ReadOnly Property HaiNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiNameFurigana
            End Get
        End Property

        Public ReadOnly Property HaiNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiName
            End Get
        End Property

        Public ReadOnly Property HaiKokugaiFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiKokugaiFuyoKbn
            End Get
        End Property

        Public ReadOnly Property HaiGokeiShotokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHaiGokeiShotoku
            End Get
        End Property

        Public ReadOnly Property KokuminNenkinHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKokuminNenkinHokenryo
            End Get
        End Property

        Public ReadOnly Property KyuChokiSongaiHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuChokiSongaiHokenryo
            End Get
        End Property

        Public ReadOnly Property MiseinenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMiseinenKbn
            End Get
        End Property

        Public ReadOnly Property ForeignKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnForeignKbn
            End Get
        End Property

        Public ReadOnly Property ShiboTaishokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiboTaishokuKbn
            End Get
        End Property

        Public ReadOnly Property SaigaishaKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaigaishaKbn
            End Get
        End Property

        Public ReadOnly Property ShushokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShushokuKbn
            End Get
        End Property

        Public ReadOnly Property TaishokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuKbn
            End Get
        End Property

        ''' <summary>
        ''' ShushokuYmdColumn and TaishokuYmdColumn are likewise used by the row's null helpers for
        ''' those two date fields.
        ''' </summary>
        Public ReadOnly Property ShushokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShushokuYmd
            End Get
        End Property

        Public ReadOnly Property TaishokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuYmd
            End Get
        End Property

        Public ReadOnly Property PrtGakuseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrtGakuseiKbn
            End Get
        End Property

        Public ReadOnly Property PrtKafuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrtKafuKbn
            End Get
        End Property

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

        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) hides Count from property grids and design-time lists.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows in the Deleted state until AcceptChanges removes them.
                ' For example, five loaded rows with one deleted give 5, not 4.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Zero-based typed indexer over Rows. An index outside 0 to Count - 1 throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyGensenRow
            Get
                ' Like Count, this can return a Deleted row, and reading that row's current values
                ' throws DeletedRowInaccessibleException.
                Return CType(Me.Rows(index), M_NkyGensenRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the DataTable row events. Handlers receive an
        ''' M_NkyGensenRowChangeEvent holding the affected row and the action.
        ''' </summary>
        Public Event M_NkyGensenRowChanging As M_NkyGensenRowChangeEventHandler

        Public Event M_NkyGensenRowChanged As M_NkyGensenRowChangeEventHandler

        Public Event M_NkyGensenRowDeleting As M_NkyGensenRowChangeEventHandler

        Public Event M_NkyGensenRowDeleted As M_NkyGensenRowChangeEventHandler

        ''' <summary>
        ''' The row should come from this table's NewRow and not yet be attached.
        ''' </summary>
        Public Overloads Sub AddM_NkyGensenRow(ByVal row As M_NkyGensenRow)
            ' Adding a row that belongs to another table, or one already in Rows, throws
            ' ArgumentException. If the table has a unique constraint, a duplicate value is
            ' rejected with ConstraintException.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Scans Rows in order and returns the first row whose three key cells equal the arguments,
        ''' so the cost grows with the row count. Object.Equals on boxed values compares type as
        ''' well as value. A cell holding a Long 7 therefore does not match pKanriID = 7, and a
        ''' DBNull cell never matches.
        ''' </summary>
        Public Function FindByJimushoIDNaibuIDKanriID(ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pKanriID As Integer) As M_NkyGensenRow
            For Each row As M_NkyGensenRow In Me.Rows
                ' RowState is tested first and AndAlso short-circuits, because reading the current
                ' values of a Deleted row throws. Deleted rows are skipped even when their key
                ' matches: a deleted row ("A01", 1, 2) with no other match gives Nothing.
                If row.RowState <> Global.System.Data.DataRowState.Deleted AndAlso Global.System.Object.Equals(row(Me.columnJimushoID), CType(pJimushoID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnNaibuID), CType(pNaibuID, Object)) AndAlso Global.System.Object.Equals(row(Me.columnKanriID), CType(pKanriID, Object)) Then
                    Return row
                End If
            Next
            ' Nothing means no live row carries that key, so callers must check before using the
            ' result.
            Return Nothing
        End Function

        ''' <summary>
        ''' DataTable.Clone copies the schema without rows and builds the new object through
        ''' CreateInstance below. That is why the cast to the typed table succeeds.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyGensenDataTable = CType(MyBase.Clone(), M_NkyGensenDataTable)
            ' InitVars is called on the clone before it is returned, following the same pattern as
            ' the DataSet's Clone.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable calls CreateInstance when it needs an empty table of its own kind, as in Clone
        ''' and Copy. Returning the typed class keeps those copies typed. Without it, the cast in
        ''' Clone would throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyGensenDataTable()
        End Function

    End Class

    Partial Public Class M_NkyGensenRow
        ''' <summary>
        ''' True when the KyojuKaishiYmd1 cell holds DBNull. Passing ColumnName makes DataRow look
        ''' the column up by name on each call.
        ''' </summary>
        Public Function IsKyojuKaishiYmd1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName)
        End Function

        ''' <summary>
        ''' Stores DBNull in the cell; Convert.DBNull is the same object as DBNull.Value. The
        ''' assignment throws NoNullAllowedException if the column's AllowDBNull is False, and like
        ''' any other edit it raises the table's column and row change events.
        ''' </summary>
        Public Sub SetKyojuKaishiYmd1Null()
            Me(Me.tableM_NkyGensen.KyojuKaishiYmd1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Same test for the second date of the parallel "2" group. It is independent of the first,
        ''' so either one can be null alone.
        ''' </summary>
        Public Function IsKyojuKaishiYmd2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName)
        End Function

        ''' <summary>
        ''' Clears only KyojuKaishiYmd2. The "1" group keeps its value, e.g. a row can keep
        ''' KyojuKaishiYmd1 while KyojuKaishiYmd2 becomes DBNull.
        ''' </summary>
        Public Sub SetKyojuKaishiYmd2Null()
            Me(Me.tableM_NkyGensen.KyojuKaishiYmd2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks ShushokuYmd for DBNull, so callers can tell an empty date from a stored one
        ''' before reading it.
        ''' </summary>
        Public Function IsShushokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull into ShushokuYmd, with the same AllowDBNull rule and change events as the
        ''' other SetNull helpers.
        ''' </summary>
        Public Sub SetShushokuYmdNull()
            Me(Me.tableM_NkyGensen.ShushokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checks TaishokuYmd for DBNull, in the same way as IsShushokuYmdNull.
        ''' </summary>
        Public Function IsTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Writes DBNull into TaishokuYmd. A later IsTaishokuYmdNull on the same row then returns
        ''' True.
        ''' </summary>
        Public Sub SetTaishokuYmdNull()
            Me(Me.tableM_NkyGensen.TaishokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyGensenRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set once in the constructor and exposed read-only, so every handler of one event sees
        ''' the same row and action.
        ''' </summary>
        Private eventRow As M_NkyGensenRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Wraps the row and action given by the code that raises the event. Neither is checked, so
        ''' Row is Nothing if Nothing was passed.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyGensenRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Typed access to the affected row, so handlers need no cast from DataRow.
        ''' </summary>
        Public ReadOnly Property Row() As M_NkyGensenRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' A DataRowAction such as Add, Change or Delete, telling handlers which kind of edit the
        ''' event concerns.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyKyuyoMeisaiData
    ''' <summary>
    ''' Typed handle to the only table of this set. InitClass sets it when a new set is built, and
    ''' InitVars sets it again on a clone, so it refers to the table the set holds or is Nothing.
    ''' </summary>
    Private tableT_NkyKyuyoMeisai As T_NkyKyuyoMeisaiDataTable

    ''' <summary>
    ''' BeginInit and EndInit bracket InitClass, so the table and all its columns are built inside
    ''' one initialization of the set. A new NkyKyuyoMeisaiData therefore already holds an empty
    ''' T_NkyKyuyoMeisai table with every column and no rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking up Tables("T_NkyKyuyoMeisai"). It is Nothing
    ''' after InitVars if the set holds no table of that name.
    ''' </summary>
    Public ReadOnly Property T_NkyKyuyoMeisai() As T_NkyKyuyoMeisaiDataTable
        Get
            Return Me.tableT_NkyKyuyoMeisai
        End Get
    End Property

    ''' <summary>
    ''' MyBase.Clone copies the schema but no rows. The copy is cast back to this type, which works
    ''' because the clone is created as an NkyKyuyoMeisaiData.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyKyuyoMeisaiData = CType(MyBase.Clone(), NkyKyuyoMeisaiData)
        ' InitVars looks the table up by name in the copy, so the copy's T_NkyKyuyoMeisai property
        ' and its column properties return the copy's own table and columns rather than this set's
        ' objects.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Rebinds by name: the table must be called "T_NkyKyuyoMeisai" in Tables. If it is not, the
    ''' field becomes Nothing and the column fields are not touched.
    ''' </summary>
    Friend Sub InitVars()
        ' If a table with that name exists but is not a T_NkyKyuyoMeisaiDataTable, this CType
        ' throws InvalidCastException. A missing name gives Nothing instead.
        Me.tableT_NkyKyuyoMeisai = CType(MyBase.Tables("T_NkyKyuyoMeisai"), T_NkyKyuyoMeisaiDataTable)
        ' A missing table is allowed here: the Nothing check skips the column rebinding instead of
        ' throwing.
        If Me.tableT_NkyKyuyoMeisai IsNot Nothing Then
            Me.tableT_NkyKyuyoMeisai.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Called once, from the constructor. DataSetName is the name the set carries, for example as
    ''' the root element when the set is written as XML.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyKyuyoMeisaiData"
        ' One table is created, stored in the field and added to Tables, so the typed property and
        ' Tables("T_NkyKyuyoMeisai") give the same object.
        Me.tableT_NkyKyuyoMeisai = New T_NkyKyuyoMeisaiDataTable()
        MyBase.Tables.Add(Me.tableT_NkyKyuyoMeisai)
    End Sub

    ''' <summary>
    ''' Signature shared by the four row events the table raises; the argument carries the typed row
    ''' and the DataRowAction.
    ''' </summary>
    Public Delegate Sub T_NkyKyuyoMeisaiRowChangeEventHandler(ByVal sender As Object, ByVal e As T_NkyKyuyoMeisaiRowChangeEvent)

    Partial Public Class T_NkyKyuyoMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of T_NkyKyuyoMeisaiRow)

        ''' <summary>
        ''' Each column field is filled in two places: InitClass creates and adds the column, and
        ''' InitVars finds it again by the same name after a clone. The names in both methods must
        ''' stay identical, or the field ends up Nothing in clones.
        ''' </summary>
        Private columnFuyosu As Global.System.Data.DataColumn

        Private columnFuyosuChoseiKbn As Global.System.Data.DataColumn

        Private columnChoseiMaeFuyosu As Global.System.Data.DataColumn

        Private columnFuyosuChoseiNeedKbn As Global.System.Data.DataColumn

        Private columnShahoKei As Global.System.Data.DataColumn

        Private columnKojoGokei As Global.System.Data.DataColumn

        Private columnChosei As Global.System.Data.DataColumn

        Private columnKojoSokei As Global.System.Data.DataColumn

        Private columnSashihikiShikyu As Global.System.Data.DataColumn

        Private columnNenTotalShikyu As Global.System.Data.DataColumn

        Private columnKinsenShiharai As Global.System.Data.DataColumn

        Private columnGenbutsuShiharai As Global.System.Data.DataColumn

        Private columnKoteikyuHendouKbn As Global.System.Data.DataColumn

        Private columnShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnShoteiRoudouNissu As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouNissu As Global.System.Data.DataColumn

        Private columnJikanTanka As Global.System.Data.DataColumn

        Private columnZenZenWarimashiRitsu As Global.System.Data.DataColumn

        Private columnZenWarimashiRitsu1 As Global.System.Data.DataColumn

        Private columnWarimashiRitsu As Global.System.Data.DataColumn

        Private columnJikanKbn As Global.System.Data.DataColumn

        Private columnShainName As Global.System.Data.DataColumn

        Private columnShainNameFurigana As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnKoyouKbnName As Global.System.Data.DataColumn

        Private columnBukaCode As Global.System.Data.DataColumn

        Private columnBukaName As Global.System.Data.DataColumn

        Private columnYakushokuID As Global.System.Data.DataColumn

        Private columnYakushokuName As Global.System.Data.DataColumn

        Private columnJigyoshoCode As Global.System.Data.DataColumn

        Private columnJigyoshoName As Global.System.Data.DataColumn

        Private columnShikyubi As Global.System.Data.DataColumn

        Private columnBirthday As Global.System.Data.DataColumn

        Private columnHokenChoshuKbn As Global.System.Data.DataColumn

        Private columnShiharaiKbn As Global.System.Data.DataColumn

        Private columnKoyoHokenKbn As Global.System.Data.DataColumn

        Private columnRodoHokenKbn As Global.System.Data.DataColumn

        Private columnRosaiHokenKbn As Global.System.Data.DataColumn

        Private columnTotalShikyu As Global.System.Data.DataColumn

        Private columnKazeiTaisho As Global.System.Data.DataColumn

        Private columnHikazeiTaisho As Global.System.Data.DataColumn

        Private columnTsukinIkkatsuShikyu As Global.System.Data.DataColumn

        Private columnChinginShukeiTaisho As Global.System.Data.DataColumn

        Private columnHoushuShukeiTaisho As Global.System.Data.DataColumn

        Private columnFurikaeTanniKbn As Global.System.Data.DataColumn

        Private columnZenYuukyuFurikaeZanJikan As Global.System.Data.DataColumn

        Private columnYuukyuFurikaeZanJikan As Global.System.Data.DataColumn

        Private columnComment As Global.System.Data.DataColumn

        Private columnJidoTaishogaiFlg As Global.System.Data.DataColumn

        Private columnLockFlg As Global.System.Data.DataColumn

        Private columnMeisaiMakingKbn As Global.System.Data.DataColumn

        Private columnKaniYoshikiKbn As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldBit As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldInt As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldDecimal As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldChar As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldVachar As Global.System.Data.DataColumn

        Private columnKyuyoMeisaiYobiFieldDatetime As Global.System.Data.DataColumn

        ''' <summary>
        ''' The only column of type Byte(); its value is stored and returned as given, and nothing
        ''' in this table sets or compares it.
        ''' </summary>
        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnGetsujiGenzeimaeRuikei As Global.System.Data.DataColumn

        Private columnGetsujiGenzeimaeKojoZan As Global.System.Data.DataColumn

        Private columnGetsujiGenzeimaeShotokuzei As Global.System.Data.DataColumn

        Private columnGetsujiGenzeiGaku As Global.System.Data.DataColumn

        Private columnGetsujiGenzeiZan As Global.System.Data.DataColumn

        Private columnShainCode As Global.System.Data.DataColumn

        Private columnTsuki As Global.System.Data.DataColumn

        Private columnKai As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        ''' <summary>
        ''' TableName is set before InitClass and must equal the name that
        ''' NkyKyuyoMeisaiData.InitVars looks up, "T_NkyKyuyoMeisai". Any other name leaves the
        ''' set's table field Nothing after a clone.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.TableName = "T_NkyKyuyoMeisai"
            ' BeginInit and EndInit bracket the column creation, as the set does for its table.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Integer column. Like every column here it allows DBNull and has no default, so a new row
        ''' holds DBNull in it. The row class has no typed property for it, so callers read it by
        ''' column name or through this object.
        ''' </summary>
        Public ReadOnly Property FuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosu
            End Get
        End Property

        ''' <summary>
        ''' Boolean column, so a cell holds True, False or DBNull; there is no typed row accessor
        ''' for it.
        ''' </summary>
        Public ReadOnly Property FuyosuChoseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosuChoseiKbn
            End Get
        End Property

        ''' <summary>
        ''' Integer column, the same type as Fuyosu, so values copy between the two without
        ''' conversion.
        ''' </summary>
        Public ReadOnly Property ChoseiMaeFuyosuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChoseiMaeFuyosu
            End Get
        End Property

        ''' <summary>
        ''' Boolean column. Reading it as Boolean from a row needs a DBNull check first, because the
        ''' row class gives it no null helper.
        ''' </summary>
        Public ReadOnly Property FuyosuChoseiNeedKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFuyosuChoseiNeedKbn
            End Get
        End Property

        ''' <summary>
        ''' Decimal column. The amount columns of this table are Decimal, so a value set through the
        ''' row indexer is converted to Decimal, and a value that cannot be converted makes the set
        ''' throw.
        ''' </summary>
        Public ReadOnly Property ShahoKeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoKei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column. Every column is created with no expression, so the table computes none
        ''' of them; KojoGokei holds only what a caller stores.
        ''' </summary>
        Public ReadOnly Property KojoGokeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoGokei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column with no range constraint here, so zero and negative values are stored as
        ''' given.
        ''' </summary>
        Public ReadOnly Property ChoseiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChosei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, separate from KojoGokei; the table does not tie the two values together.
        ''' </summary>
        Public ReadOnly Property KojoSokeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoSokei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column stored as given; no calculation in this table links it to TotalShikyu or
        ''' KojoSokei.
        ''' </summary>
        Public ReadOnly Property SashihikiShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSashihikiShikyu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, read and written only through the indexer, by name or by this object.
        ''' </summary>
        Public ReadOnly Property NenTotalShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenTotalShikyu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, paired in the schema with GenbutsuShiharai, also Decimal.
        ''' </summary>
        Public ReadOnly Property KinsenShiharaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKinsenShiharai
            End Get
        End Property

        ''' <summary>
        ''' Decimal column; the table keeps no total across it and KinsenShiharai.
        ''' </summary>
        Public ReadOnly Property GenbutsuShiharaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGenbutsuShiharai
            End Get
        End Property

        ''' <summary>
        ''' String column, so its codes are compared as text, not as numbers.
        ''' </summary>
        Public ReadOnly Property KoteikyuHendouKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoteikyuHendouKbn
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, so fractional hours such as 7.5 are kept exactly.
        ''' </summary>
        Public ReadOnly Property ShoteiRoudouJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouJikan
            End Get
        End Property

        ''' <summary>
        ''' Integer column, unlike the Decimal TsukiShoteiRoudouNissu, so it holds only whole
        ''' numbers.
        ''' </summary>
        Public ReadOnly Property ShoteiRoudouNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouNissu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column alongside ShoteiRoudouJikan; nothing here derives one from the other.
        ''' </summary>
        Public ReadOnly Property TsukiShoteiRoudouJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouJikan
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, so it can hold fractional day counts that ShoteiRoudouNissu cannot.
        ''' </summary>
        Public ReadOnly Property TsukiShoteiRoudouNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouNissu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, stored as given and not derived from the hour columns.
        ''' </summary>
        Public ReadOnly Property JikanTankaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJikanTanka
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, one of three rate columns together with ZenWarimashiRitsu1 and
        ''' WarimashiRitsu.
        ''' </summary>
        Public ReadOnly Property ZenZenWarimashiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenZenWarimashiRitsu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column; the trailing 1 is part of both the column name and the accessor name, so
        ''' lookups by name must include it.
        ''' </summary>
        Public ReadOnly Property ZenWarimashiRitsu1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenWarimashiRitsu1
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, the third of the rate columns.
        ''' </summary>
        Public ReadOnly Property WarimashiRitsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarimashiRitsu
            End Get
        End Property

        ''' <summary>
        ''' String column holding a code as text.
        ''' </summary>
        Public ReadOnly Property JikanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJikanKbn
            End Get
        End Property

        ''' <summary>
        ''' String column with no MaxLength set, so text of any length is accepted.
        ''' </summary>
        Public ReadOnly Property ShainNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainName
            End Get
        End Property

        ''' <summary>
        ''' String column kept next to ShainName; the table does not check that the two agree.
        ''' </summary>
        Public ReadOnly Property ShainNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainNameFurigana
            End Get
        End Property

        ''' <summary>
        ''' Integer column. KoyouKbnName is a separate String column, and no relation or constraint
        ''' links the two.
        ''' </summary>
        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        ''' <summary>
        ''' String column filled independently of KoyouKbnID.
        ''' </summary>
        Public ReadOnly Property KoyouKbnNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnName
            End Get
        End Property

        ''' <summary>
        ''' String column, so a code such as "007" keeps its leading zeros here.
        ''' </summary>
        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property

        ''' <summary>
        ''' String column filled independently of BukaCode.
        ''' </summary>
        Public ReadOnly Property BukaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaName
            End Get
        End Property

        ''' <summary>
        ''' Integer column paired with the String YakushokuName.
        ''' </summary>
        Public ReadOnly Property YakushokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuID
            End Get
        End Property

        ''' <summary>
        ''' String column filled independently of YakushokuID.
        ''' </summary>
        Public ReadOnly Property YakushokuNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuName
            End Get
        End Property

        ''' <summary>
        ''' Integer column, unlike the String BukaCode: a text value "007" set here is converted and
        ''' stored as 7.
        ''' </summary>
        Public ReadOnly Property JigyoshoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoCode
            End Get
        End Property

        ''' <summary>
        ''' String column filled independently of JigyoshoCode.
        ''' </summary>
        Public ReadOnly Property JigyoshoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoName
            End Get
        End Property

        ''' <summary>
        ''' Date column, one of the two columns with null helpers on the row class, IsShikyubiNull
        ''' and SetShikyubiNull.
        ''' </summary>
        Public ReadOnly Property ShikyubiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyubi
            End Get
        End Property

        ''' <summary>
        ''' Date column with no null helper, so callers test it for DBNull themselves before reading
        ''' it as Date.
        ''' </summary>
        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        ''' <summary>
        ''' String column holding a code as text.
        ''' </summary>
        Public ReadOnly Property HokenChoshuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenChoshuKbn
            End Get
        End Property

        ''' <summary>
        ''' String column holding a code as text.
        ''' </summary>
        Public ReadOnly Property ShiharaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKbn
            End Get
        End Property

        ''' <summary>
        ''' Boolean column, like RosaiHokenKbn.
        ''' </summary>
        Public ReadOnly Property KoyoHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoHokenKbn
            End Get
        End Property

        ''' <summary>
        ''' String column, unlike the Boolean KoyoHokenKbn and RosaiHokenKbn, so it is compared as
        ''' text rather than True or False.
        ''' </summary>
        Public ReadOnly Property RodoHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRodoHokenKbn
            End Get
        End Property

        ''' <summary>
        ''' Boolean column; a new row holds DBNull here, not False.
        ''' </summary>
        Public ReadOnly Property RosaiHokenKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRosaiHokenKbn
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, stored as given; the table does not sum the amount columns into it.
        ''' </summary>
        Public ReadOnly Property TotalShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalShikyu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, the second column with null helpers, IsKazeiTaishoNull and
        ''' SetKazeiTaishoNull.
        ''' </summary>
        Public ReadOnly Property KazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKazeiTaisho
            End Get
        End Property

        ''' <summary>
        ''' Decimal column with no null helper, unlike KazeiTaisho.
        ''' </summary>
        Public ReadOnly Property HikazeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHikazeiTaisho
            End Get
        End Property

        ''' <summary>
        ''' Decimal column stored as given.
        ''' </summary>
        Public ReadOnly Property TsukinIkkatsuShikyuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinIkkatsuShikyu
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, one of two Decimal columns with the ShukeiTaisho suffix.
        ''' </summary>
        Public ReadOnly Property ChinginShukeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinginShukeiTaisho
            End Get
        End Property

        ''' <summary>
        ''' Decimal column next to ChinginShukeiTaisho, with no rule between them here.
        ''' </summary>
        Public ReadOnly Property HoushuShukeiTaishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHoushuShukeiTaisho
            End Get
        End Property

        ''' <summary>
        ''' String column holding a code as text.
        ''' </summary>
        Public ReadOnly Property FurikaeTanniKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFurikaeTanniKbn
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, so fractional hour balances are kept exactly.
        ''' </summary>
        Public ReadOnly Property ZenYuukyuFurikaeZanJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenYuukyuFurikaeZanJikan
            End Get
        End Property

        ''' <summary>
        ''' Decimal column next to ZenYuukyuFurikaeZanJikan; neither is derived from the other here.
        ''' </summary>
        Public ReadOnly Property YuukyuFurikaeZanJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFurikaeZanJikan
            End Get
        End Property

        ''' <summary>
        ''' String column with no MaxLength set, so its length is not limited by the table.
        ''' </summary>
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property

        ''' <summary>
        ''' Boolean column; a new row holds DBNull until a caller sets it.
        ''' </summary>
        Public ReadOnly Property JidoTaishogaiFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJidoTaishogaiFlg
            End Get
        End Property

        ''' <summary>
        ''' Boolean column; nothing in this table reads it, so setting it does not stop later edits
        ''' to the row.
        ''' </summary>
        Public ReadOnly Property LockFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLockFlg
            End Get
        End Property

        ''' <summary>
        ''' Boolean column; DBNull until set.
        ''' </summary>
        Public ReadOnly Property MeisaiMakingKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiMakingKbn
            End Get
        End Property

        ''' <summary>
        ''' String column holding a code as text.
        ''' </summary>
        Public ReadOnly Property KaniYoshikiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaniYoshikiKbn
            End Get
        End Property

        ''' <summary>
        ''' Boolean member of the KyuyoMeisaiYobiField group, which has one column each of Boolean,
        ''' Integer, Decimal, two String and Date.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldBit
            End Get
        End Property

        ''' <summary>
        ''' Integer member of the KyuyoMeisaiYobiField group.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldInt
            End Get
        End Property

        ''' <summary>
        ''' Decimal member of the KyuyoMeisaiYobiField group.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldDecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldDecimal
            End Get
        End Property

        ''' <summary>
        ''' String member of the KyuyoMeisaiYobiField group.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldChar
            End Get
        End Property

        ''' <summary>
        ''' String member of the KyuyoMeisaiYobiField group; "Vachar" is spelled this way in both
        ''' the column name and the accessor, so lookups by name must use it.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldVacharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldVachar
            End Get
        End Property

        ''' <summary>
        ''' Date member of the KyuyoMeisaiYobiField group.
        ''' </summary>
        Public ReadOnly Property KyuyoMeisaiYobiFieldDatetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoMeisaiYobiFieldDatetime
            End Get
        End Property

        ''' <summary>
        ''' Byte() column; callers reach it only through this object or its name.
        ''' </summary>
        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        ''' <summary>
        ''' String column, filled by callers; the table sets no value itself.
        ''' </summary>
        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateUserID
            End Get
        End Property

        ''' <summary>
        ''' Date column, filled by callers; nothing here stamps it when a row changes.
        ''' </summary>
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' Decimal column, the first of five Getsuji columns, all Decimal.
        ''' </summary>
        Public ReadOnly Property GetsujiGenzeimaeRuikeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeRuikei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column stored as given; no formula ties it to GetsujiGenzeimaeRuikei.
        ''' </summary>
        Public ReadOnly Property GetsujiGenzeimaeKojoZanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeKojoZan
            End Get
        End Property

        ''' <summary>
        ''' Decimal column of the Getsuji group.
        ''' </summary>
        Public ReadOnly Property GetsujiGenzeimaeShotokuzeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeimaeShotokuzei
            End Get
        End Property

        ''' <summary>
        ''' Decimal column of the Getsuji group.
        ''' </summary>
        Public ReadOnly Property GetsujiGenzeiGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeiGaku
            End Get
        End Property

        ''' <summary>
        ''' Decimal column; the table does not compute it from GetsujiGenzeiGaku or the other
        ''' Getsuji columns.
        ''' </summary>
        Public ReadOnly Property GetsujiGenzeiZanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGetsujiGenzeiZan
            End Get
        End Property

        ''' <summary>
        ''' String column, one of the six columns the row class exposes as typed properties
        ''' (ShainCode and NShainCode).
        ''' </summary>
        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        ''' <summary>
        ''' Integer column exposed on rows as Tsuki and NTsuki.
        ''' </summary>
        Public ReadOnly Property TsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsuki
            End Get
        End Property

        ''' <summary>
        ''' Integer column exposed on rows as Kai and NKai.
        ''' </summary>
        Public ReadOnly Property KaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKai
            End Get
        End Property

        ''' <summary>
        ''' Integer column exposed on rows as KanriID and NKanriID.
        ''' </summary>
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        ''' <summary>
        ''' String column, unlike the Integer KanriID and NaibuID; exposed on rows as JimushoID and
        ''' NJimushoID.
        ''' </summary>
        Public ReadOnly Property JimushoIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJimushoID
            End Get
        End Property

        ''' <summary>
        ''' Integer column exposed on rows as NaibuID and NNaibuID.
        ''' </summary>
        Public ReadOnly Property NaibuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNaibuID
            End Get
        End Property

        ''' <summary>
        ''' Browsable(False) keeps Count out of property grids. The value is Rows.Count, which
        ''' includes rows marked Deleted, since those stay in Rows until their changes are accepted.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the index. An index below 0, or at Count or beyond, throws from
        ''' Rows(index): with 3 rows, Item(2) is the last and Item(3) throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As T_NkyKyuyoMeisaiRow
            Get
                Return CType(Me.Rows(index), T_NkyKyuyoMeisaiRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow overrides below, each after the base class
        ''' has raised the matching DataTable event.
        ''' </summary>
        Public Event T_NkyKyuyoMeisaiRowChanging As T_NkyKyuyoMeisaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiRowChanged As T_NkyKyuyoMeisaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiRowDeleting As T_NkyKyuyoMeisaiRowChangeEventHandler

        Public Event T_NkyKyuyoMeisaiRowDeleted As T_NkyKyuyoMeisaiRowChangeEventHandler

        ''' <summary>
        ''' Rows.Add attaches a detached row, such as one from NewT_NkyKyuyoMeisaiRow. Adding a row
        ''' that already belongs to this or another table throws.
        ''' </summary>
        Public Overloads Sub AddT_NkyKyuyoMeisaiRow(ByVal row As T_NkyKyuyoMeisaiRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' MyBase.Clone copies the columns without rows and builds the copy through CreateInstance,
        ''' which is why the cast to this type works.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As T_NkyKyuyoMeisaiDataTable = CType(MyBase.Clone(), T_NkyKyuyoMeisaiDataTable)
            ' Without this, the copy's column fields would not refer to the copy's own columns;
            ' InitVars finds them by name.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' DataTable uses this to make the new table when cloning. Returning this type keeps the
        ''' clone typed, so the cast in Clone works.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New T_NkyKyuyoMeisaiDataTable()
        End Function

        ''' <summary>
        ''' Rebinds all column fields by name from Columns. A missing name leaves its field Nothing;
        ''' the matching Column property then returns Nothing, and row properties that read its
        ''' ColumnName throw NullReferenceException.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnFuyosu = MyBase.Columns("Fuyosu")
            Me.columnFuyosuChoseiKbn = MyBase.Columns("FuyosuChoseiKbn")
            Me.columnChoseiMaeFuyosu = MyBase.Columns("ChoseiMaeFuyosu")
            Me.columnFuyosuChoseiNeedKbn = MyBase.Columns("FuyosuChoseiNeedKbn")
            Me.columnShahoKei = MyBase.Columns("ShahoKei")
            Me.columnKojoGokei = MyBase.Columns("KojoGokei")
            Me.columnChosei = MyBase.Columns("Chosei")
            Me.columnKojoSokei = MyBase.Columns("KojoSokei")
            Me.columnSashihikiShikyu = MyBase.Columns("SashihikiShikyu")
            Me.columnNenTotalShikyu = MyBase.Columns("NenTotalShikyu")
            Me.columnKinsenShiharai = MyBase.Columns("KinsenShiharai")
            Me.columnGenbutsuShiharai = MyBase.Columns("GenbutsuShiharai")
            Me.columnKoteikyuHendouKbn = MyBase.Columns("KoteikyuHendouKbn")
            Me.columnShoteiRoudouJikan = MyBase.Columns("ShoteiRoudouJikan")
            Me.columnShoteiRoudouNissu = MyBase.Columns("ShoteiRoudouNissu")
            Me.columnTsukiShoteiRoudouJikan = MyBase.Columns("TsukiShoteiRoudouJikan")
            Me.columnTsukiShoteiRoudouNissu = MyBase.Columns("TsukiShoteiRoudouNissu")
            Me.columnJikanTanka = MyBase.Columns("JikanTanka")
            Me.columnZenZenWarimashiRitsu = MyBase.Columns("ZenZenWarimashiRitsu")
            Me.columnZenWarimashiRitsu1 = MyBase.Columns("ZenWarimashiRitsu1")
            Me.columnWarimashiRitsu = MyBase.Columns("WarimashiRitsu")
            Me.columnJikanKbn = MyBase.Columns("JikanKbn")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnKoyouKbnName = MyBase.Columns("KoyouKbnName")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnBukaName = MyBase.Columns("BukaName")
            Me.columnYakushokuID = MyBase.Columns("YakushokuID")
            Me.columnYakushokuName = MyBase.Columns("YakushokuName")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnJigyoshoName = MyBase.Columns("JigyoshoName")
            Me.columnShikyubi = MyBase.Columns("Shikyubi")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnHokenChoshuKbn = MyBase.Columns("HokenChoshuKbn")
            Me.columnShiharaiKbn = MyBase.Columns("ShiharaiKbn")
            Me.columnKoyoHokenKbn = MyBase.Columns("KoyoHokenKbn")
            Me.columnRodoHokenKbn = MyBase.Columns("RodoHokenKbn")
            Me.columnRosaiHokenKbn = MyBase.Columns("RosaiHokenKbn")
            Me.columnTotalShikyu = MyBase.Columns("TotalShikyu")
            Me.columnKazeiTaisho = MyBase.Columns("KazeiTaisho")
            Me.columnHikazeiTaisho = MyBase.Columns("HikazeiTaisho")
            Me.columnTsukinIkkatsuShikyu = MyBase.Columns("TsukinIkkatsuShikyu")
            Me.columnChinginShukeiTaisho = MyBase.Columns("ChinginShukeiTaisho")
            Me.columnHoushuShukeiTaisho = MyBase.Columns("HoushuShukeiTaisho")
            Me.columnFurikaeTanniKbn = MyBase.Columns("FurikaeTanniKbn")
            Me.columnZenYuukyuFurikaeZanJikan = MyBase.Columns("ZenYuukyuFurikaeZanJikan")
            Me.columnYuukyuFurikaeZanJikan = MyBase.Columns("YuukyuFurikaeZanJikan")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnJidoTaishogaiFlg = MyBase.Columns("JidoTaishogaiFlg")
            Me.columnLockFlg = MyBase.Columns("LockFlg")
            Me.columnMeisaiMakingKbn = MyBase.Columns("MeisaiMakingKbn")
            Me.columnKaniYoshikiKbn = MyBase.Columns("KaniYoshikiKbn")
            Me.columnKyuyoMeisaiYobiFieldBit = MyBase.Columns("KyuyoMeisaiYobiFieldBit")
            Me.columnKyuyoMeisaiYobiFieldInt = MyBase.Columns("KyuyoMeisaiYobiFieldInt")
            Me.columnKyuyoMeisaiYobiFieldDecimal = MyBase.Columns("KyuyoMeisaiYobiFieldDecimal")
            Me.columnKyuyoMeisaiYobiFieldChar = MyBase.Columns("KyuyoMeisaiYobiFieldChar")
            Me.columnKyuyoMeisaiYobiFieldVachar = MyBase.Columns("KyuyoMeisaiYobiFieldVachar")
            Me.columnKyuyoMeisaiYobiFieldDatetime = MyBase.Columns("KyuyoMeisaiYobiFieldDatetime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnGetsujiGenzeimaeRuikei = MyBase.Columns("GetsujiGenzeimaeRuikei")
            Me.columnGetsujiGenzeimaeKojoZan = MyBase.Columns("GetsujiGenzeimaeKojoZan")
            Me.columnGetsujiGenzeimaeShotokuzei = MyBase.Columns("GetsujiGenzeimaeShotokuzei")
            Me.columnGetsujiGenzeiGaku = MyBase.Columns("GetsujiGenzeiGaku")
            Me.columnGetsujiGenzeiZan = MyBase.Columns("GetsujiGenzeiZan")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnTsuki = MyBase.Columns("Tsuki")
            Me.columnKai = MyBase.Columns("Kai")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
        End Sub

        ''' <summary>
        ''' Builds all columns in a fixed order, which is also their ordinal order in Columns and in
        ''' a row's ItemArray. Each column has no expression and maps to an XML element.
        ''' </summary>
        Private Sub InitClass()
            ' An expression of Nothing makes this a plain stored column; no column of this table
            ' is computed from another.
            Me.columnFuyosu = New Global.System.Data.DataColumn("Fuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosu)
            Me.columnFuyosuChoseiKbn = New Global.System.Data.DataColumn("FuyosuChoseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiKbn)
            Me.columnChoseiMaeFuyosu = New Global.System.Data.DataColumn("ChoseiMaeFuyosu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChoseiMaeFuyosu)
            Me.columnFuyosuChoseiNeedKbn = New Global.System.Data.DataColumn("FuyosuChoseiNeedKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyosuChoseiNeedKbn)
            Me.columnShahoKei = New Global.System.Data.DataColumn("ShahoKei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoKei)
            Me.columnKojoGokei = New Global.System.Data.DataColumn("KojoGokei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoGokei)
            Me.columnChosei = New Global.System.Data.DataColumn("Chosei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChosei)
            Me.columnKojoSokei = New Global.System.Data.DataColumn("KojoSokei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoSokei)
            Me.columnSashihikiShikyu = New Global.System.Data.DataColumn("SashihikiShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSashihikiShikyu)
            Me.columnNenTotalShikyu = New Global.System.Data.DataColumn("NenTotalShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenTotalShikyu)
            Me.columnKinsenShiharai = New Global.System.Data.DataColumn("KinsenShiharai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKinsenShiharai)
            Me.columnGenbutsuShiharai = New Global.System.Data.DataColumn("GenbutsuShiharai", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGenbutsuShiharai)
            Me.columnKoteikyuHendouKbn = New Global.System.Data.DataColumn("KoteikyuHendouKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoteikyuHendouKbn)
            Me.columnShoteiRoudouJikan = New Global.System.Data.DataColumn("ShoteiRoudouJikan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouJikan)
            Me.columnShoteiRoudouNissu = New Global.System.Data.DataColumn("ShoteiRoudouNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShoteiRoudouNissu)
            Me.columnTsukiShoteiRoudouJikan = New Global.System.Data.DataColumn("TsukiShoteiRoudouJikan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouJikan)
            Me.columnTsukiShoteiRoudouNissu = New Global.System.Data.DataColumn("TsukiShoteiRoudouNissu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukiShoteiRoudouNissu)
            Me.columnJikanTanka = New Global.System.Data.DataColumn("JikanTanka", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanTanka)
            Me.columnZenZenWarimashiRitsu = New Global.System.Data.DataColumn("ZenZenWarimashiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenZenWarimashiRitsu)
            Me.columnZenWarimashiRitsu1 = New Global.System.Data.DataColumn("ZenWarimashiRitsu1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenWarimashiRitsu1)
            Me.columnWarimashiRitsu = New Global.System.Data.DataColumn("WarimashiRitsu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarimashiRitsu)
            Me.columnJikanKbn = New Global.System.Data.DataColumn("JikanKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanKbn)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnKoyouKbnName = New Global.System.Data.DataColumn("KoyouKbnName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnName)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnBukaName = New Global.System.Data.DataColumn("BukaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaName)
            Me.columnYakushokuID = New Global.System.Data.DataColumn("YakushokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuID)
            Me.columnYakushokuName = New Global.System.Data.DataColumn("YakushokuName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuName)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnJigyoshoName = New Global.System.Data.DataColumn("JigyoshoName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoName)
            Me.columnShikyubi = New Global.System.Data.DataColumn("Shikyubi", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyubi)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnHokenChoshuKbn = New Global.System.Data.DataColumn("HokenChoshuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHokenChoshuKbn)
            Me.columnShiharaiKbn = New Global.System.Data.DataColumn("ShiharaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKbn)
            Me.columnKoyoHokenKbn = New Global.System.Data.DataColumn("KoyoHokenKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyoHokenKbn)
            Me.columnRodoHokenKbn = New Global.System.Data.DataColumn("RodoHokenKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRodoHokenKbn)
            Me.columnRosaiHokenKbn = New Global.System.Data.DataColumn("RosaiHokenKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRosaiHokenKbn)
            Me.columnTotalShikyu = New Global.System.Data.DataColumn("TotalShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalShikyu)
            Me.columnKazeiTaisho = New Global.System.Data.DataColumn("KazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKazeiTaisho)
            Me.columnHikazeiTaisho = New Global.System.Data.DataColumn("HikazeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHikazeiTaisho)
            Me.columnTsukinIkkatsuShikyu = New Global.System.Data.DataColumn("TsukinIkkatsuShikyu", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinIkkatsuShikyu)
            Me.columnChinginShukeiTaisho = New Global.System.Data.DataColumn("ChinginShukeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChinginShukeiTaisho)
            Me.columnHoushuShukeiTaisho = New Global.System.Data.DataColumn("HoushuShukeiTaisho", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHoushuShukeiTaisho)
            Me.columnFurikaeTanniKbn = New Global.System.Data.DataColumn("FurikaeTanniKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFurikaeTanniKbn)
            Me.columnZenYuukyuFurikaeZanJikan = New Global.System.Data.DataColumn("ZenYuukyuFurikaeZanJikan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenYuukyuFurikaeZanJikan)
            Me.columnYuukyuFurikaeZanJikan = New Global.System.Data.DataColumn("YuukyuFurikaeZanJikan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFurikaeZanJikan)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnJidoTaishogaiFlg = New Global.System.Data.DataColumn("JidoTaishogaiFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJidoTaishogaiFlg)
            Me.columnLockFlg = New Global.System.Data.DataColumn("LockFlg", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLockFlg)
            Me.columnMeisaiMakingKbn = New Global.System.Data.DataColumn("MeisaiMakingKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMeisaiMakingKbn)
            Me.columnKaniYoshikiKbn = New Global.System.Data.DataColumn("KaniYoshikiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaniYoshikiKbn)
            Me.columnKyuyoMeisaiYobiFieldBit = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldBit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldBit)
            Me.columnKyuyoMeisaiYobiFieldInt = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldInt)
            Me.columnKyuyoMeisaiYobiFieldDecimal = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldDecimal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldDecimal)
            Me.columnKyuyoMeisaiYobiFieldChar = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldChar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldChar)
            Me.columnKyuyoMeisaiYobiFieldVachar = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldVachar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldVachar)
            Me.columnKyuyoMeisaiYobiFieldDatetime = New Global.System.Data.DataColumn("KyuyoMeisaiYobiFieldDatetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuyoMeisaiYobiFieldDatetime)
            ' Byte() is the column type, so the cell holds an array.
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnGetsujiGenzeimaeRuikei = New Global.System.Data.DataColumn("GetsujiGenzeimaeRuikei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeRuikei)
            Me.columnGetsujiGenzeimaeKojoZan = New Global.System.Data.DataColumn("GetsujiGenzeimaeKojoZan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeKojoZan)
            Me.columnGetsujiGenzeimaeShotokuzei = New Global.System.Data.DataColumn("GetsujiGenzeimaeShotokuzei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeimaeShotokuzei)
            Me.columnGetsujiGenzeiGaku = New Global.System.Data.DataColumn("GetsujiGenzeiGaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeiGaku)
            Me.columnGetsujiGenzeiZan = New Global.System.Data.DataColumn("GetsujiGenzeiZan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGetsujiGenzeiZan)
            ' The last six columns added are the ones the row class exposes as typed properties.
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnTsuki = New Global.System.Data.DataColumn("Tsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsuki)
            Me.columnKai = New Global.System.Data.DataColumn("Kai", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKai)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
        End Sub

        ''' <summary>
        ''' NewRow builds the row through NewRowFromBuilder, so the cast holds. The row starts with
        ''' every column DBNull and belongs to no table until it is passed to
        ''' AddT_NkyKyuyoMeisaiRow.
        ''' </summary>
        Public Function NewT_NkyKyuyoMeisaiRow() As T_NkyKyuyoMeisaiRow
            Return CType(Me.NewRow(), T_NkyKyuyoMeisaiRow)
        End Function

        ''' <summary>
        ''' DataTable calls this whenever it creates a row, so every row of this table is a
        ''' T_NkyKyuyoMeisaiRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New T_NkyKyuyoMeisaiRow(builder)
        End Function

        ''' <summary>
        ''' Tells DataTable the row class it uses for rows of this table.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(T_NkyKyuyoMeisaiRow)
        End Function

        ''' <summary>
        ''' The base call raises DataTable.RowChanged first; the typed event follows with the same
        ''' row cast to the typed class and the same action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent T_NkyKyuyoMeisaiRowChanged(Me, New T_NkyKyuyoMeisaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiRow), e.Action))
        End Sub

        ''' <summary>
        ''' A RowChanging handler that throws on the base event cancels the change, and the typed
        ''' Changing event is then not raised.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent T_NkyKyuyoMeisaiRowChanging(Me, New T_NkyKyuyoMeisaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised after the row is deleted, so a handler cannot read the row's current values.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent T_NkyKyuyoMeisaiRowDeleted(Me, New T_NkyKyuyoMeisaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Raised before deletion, while the row's values can still be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent T_NkyKyuyoMeisaiRowDeleting(Me, New T_NkyKyuyoMeisaiRowChangeEvent(CType(e.Row, T_NkyKyuyoMeisaiRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so no deletion is
        ''' left to send to a database later.
        ''' </summary>
        Public Sub RemoveT_NkyKyuyoMeisaiRow(ByVal row As T_NkyKyuyoMeisaiRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiRow
        ''' <summary>
        ''' Friend, so rows come only from the table through NewRowFromBuilder. The cached table
        ''' gives each accessor its columns.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table that built the row, so this cast holds.
            Me.tableT_NkyKyuyoMeisai = CType(Me.Table, T_NkyKyuyoMeisaiDataTable)
        End Sub

        ''' <summary>
        ''' N-prefixed properties pass the raw cell through, DBNull included, and accept any object,
        ''' so they can also store DBNull. The same-named typed property reads through NullReplace.
        ''' </summary>
        Public Property NShainCode() As Object
            Get
                ' Each accessor reaches the cell by the column's current ColumnName, looked up on
                ' each call.
                Return Me(Me.tableT_NkyKyuyoMeisai.ShainCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Reads through NullReplace.NStr rather than casting the cell; use NShainCode when the raw
        ''' value, DBNull included, is needed.
        ''' </summary>
        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.ShainCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Raw Tsuki cell. Assigning DBNull here is the only way in this class to clear Tsuki,
        ''' because the Integer setter always stores a number.
        ''' </summary>
        Public Property NTsuki() As Object
            Get
                Return Me(Me.tableT_NkyKyuyoMeisai.TsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsuki() As Integer
            Get
                ' Read through NullReplace.NInt; use NTsuki to tell a DBNull cell apart.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.TsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                ' Stores the Integer as is, so 0 is written as 0, not as DBNull.
                Me(Me.tableT_NkyKyuyoMeisai.TsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKai() As Object
            Get
                ' Raw Kai cell; use it to read or store DBNull.
                Return Me(Me.tableT_NkyKyuyoMeisai.KaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Kai() As Integer
            Get
                ' Read through NullReplace.NInt; the setter stores the Integer as is, never
                ' DBNull.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.KaiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisai.KaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                ' Raw KanriID cell; use it to read or store DBNull.
                Return Me(Me.tableT_NkyKyuyoMeisai.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                ' Read through NullReplace.NInt; the setter always writes a number.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisai.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                ' Raw JimushoID cell; use it to read or store DBNull.
                Return Me(Me.tableT_NkyKyuyoMeisai.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                ' Read through NullReplace.NStr, as ShainCode is.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableT_NkyKyuyoMeisai.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableT_NkyKyuyoMeisai.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                ' Raw NaibuID cell; use it to read or store DBNull.
                Return Me(Me.tableT_NkyKyuyoMeisai.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableT_NkyKyuyoMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                ' Read through NullReplace.NInt; the setter always writes a number.
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableT_NkyKyuyoMeisai.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableT_NkyKyuyoMeisai.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Shikyubi and KazeiTaisho are the only columns with null helpers. Test this before
        ''' reading Shikyubi as Date by name.
        ''' </summary>
        Public Function IsShikyubiNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Convert.DBNull is the same value as DBNull.Value, so IsShikyubiNull returns True
        ''' afterwards.
        ''' </summary>
        Public Sub SetShikyubiNull()
            Me(Me.tableT_NkyKyuyoMeisai.ShikyubiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Test this before reading KazeiTaisho as Decimal by name; the row class has no typed
        ''' property for it.
        ''' </summary>
        Public Function IsKazeiTaishoNull() As Boolean
            Return Me.IsNull(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Clears the cell to DBNull, after which IsKazeiTaishoNull returns True.
        ''' </summary>
        Public Sub SetKazeiTaishoNull()
            Me(Me.tableT_NkyKyuyoMeisai.KazeiTaishoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class T_NkyKyuyoMeisaiRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Set once by the constructor and only read afterwards, so an event object does not change
        ''' after it is raised.
        ''' </summary>
        Private eventRow As T_NkyKyuyoMeisaiRow

        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Built by the table's OnRow overrides from the base event's row and action.
        ''' </summary>
        Public Sub New(ByVal row As T_NkyKyuyoMeisaiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' The row the change concerns, already cast to the typed class.
        ''' </summary>
        Public ReadOnly Property Row() As T_NkyKyuyoMeisaiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' The DataRowAction passed from the base event, for example Add, Change or Delete.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

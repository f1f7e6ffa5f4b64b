' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainInfoData
    ''' <summary>
    ''' Cached reference to the set's only table. Every typed access through M_NkyShainInfo reads
    ''' this field, so it must point at the table that is actually in Tables. That is why Clone and
    ''' InitVars reassign it instead of keeping whatever value the instance already had.
    ''' </summary>
    Private tableM_NkyShainInfo As M_NkyShainInfoDataTable

    ''' <summary>
    ''' Builds the set with its schema already in place. After construction, Tables holds exactly
    ''' one table named M_NkyShainInfo, with all its columns and its primary key. Callers can
    ''' therefore add rows or fill it straight away, without loading a schema first.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the table is created and added while the set
        ' is in its initialization state. The schema is complete before the constructor returns
        ' the object.
        Me.BeginInit()
        ' InitClass both creates the table and adds it to Tables. Its field assignment is what
        ' makes M_NkyShainInfo non-Nothing for a freshly constructed set.
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Returns the cached field rather than looking the table up in Tables by name. If the table
    ''' were removed from Tables or replaced, this property would keep returning the old object
    ''' until InitVars runs again.
    ''' </summary>
    Public ReadOnly Property M_NkyShainInfo() As M_NkyShainInfoDataTable
        Get
            Return Me.tableM_NkyShainInfo
        End Get
    End Property

    ''' <summary>
    ''' The base clone copies only the structure into a new instance of this class, and rows are not
    ''' carried over. The copy's table object comes from the base clone, so the cached field is
    ''' rebound by InitVars before the copy is returned. Without that step, cln.M_NkyShainInfo could
    ''' refer to a table that is not in cln.Tables.
    ''' </summary>
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainInfoData = CType(MyBase.Clone(), NkyShainInfoData)
        ' This rebinding also runs the table-level InitVars, which refreshes every cached column
        ' field of the copied table by name.
        cln.InitVars()
        Return cln
    End Function

    ''' <summary>
    ''' Re-reads the table by the name "M_NkyShainInfo" and then asks that table to re-read its
    ''' columns. It is Friend, so only code in this assembly, such as Clone, can trigger the
    ''' rebinding. The name here must stay identical to the TableName set in the table constructor;
    ''' otherwise the lookup yields Nothing.
    ''' </summary>
    Friend Sub InitVars()
        ' CType of Nothing gives Nothing, so a missing table leaves the field empty instead of
        ' throwing. A table with this name but of another type would throw InvalidCastException at
        ' this cast.
        Me.tableM_NkyShainInfo = CType(MyBase.Tables("M_NkyShainInfo"), M_NkyShainInfoDataTable)
        ' Guards the case where Tables holds no table of that name. The field then stays Nothing
        ' and the column rebinding is skipped instead of failing on a Nothing reference.
        If Me.tableM_NkyShainInfo IsNot Nothing Then
            Me.tableM_NkyShainInfo.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Sets the set's name and creates its one table. The table's own constructor builds every
    ''' column and the primary key, so after this call the set is complete. It is called only from
    ''' the constructor, once per instance.
    ''' </summary>
    Private Sub InitClass()
        Me.DataSetName = "NkyShainInfoData"
        Me.tableM_NkyShainInfo = New M_NkyShainInfoDataTable()
        ' Adding the table to Tables is what makes it part of the set. Only then is it found by
        ' name in InitVars, serialized with the set and copied by Clone; assigning the field alone
        ' would do none of that.
        MyBase.Tables.Add(Me.tableM_NkyShainInfo)
    End Sub

    ''' <summary>
    ''' Signature of the four typed row events on the table. The argument carries the row already
    ''' cast to M_NkyShainInfoRow, together with the DataRowAction, so handlers need no cast of
    ''' their own.
    ''' </summary>
    Public Delegate Sub M_NkyShainInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainInfoRowChangeEvent)

    Partial Public Class M_NkyShainInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainInfoRow)

        ''' <summary>
        ''' Column fields are cached so each typed accessor and each Is/Set...Null helper reaches
        ''' its column without a search by name. InitClass fills them when the table is built, and
        ''' InitVars refills them from Columns after a clone.
        ''' </summary>
        Private columnKotsuTsukinhiKoumokuKbn As Global.System.Data.DataColumn

        Private columnKotsuTsukinhiKoumokuID As Global.System.Data.DataColumn

        Private columnKotsuTsukinhiJyogen As Global.System.Data.DataColumn

        Private columnHendoTsukinhiInputKbn As Global.System.Data.DataColumn

        Private columnTsukinKyori As Global.System.Data.DataColumn

        Private columnTsukinKbnID As Global.System.Data.DataColumn

        Private columnYuukyuFuyoKbn As Global.System.Data.DataColumn

        Private columnYuukyuKoushinTsuki As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissu As Global.System.Data.DataColumn

        Private columnYuukyuKoushinKaishiNen As Global.System.Data.DataColumn

        Private columnYuukyuMinusKbn As Global.System.Data.DataColumn

        Private columnYuukyuKasanNissu As Global.System.Data.DataColumn

        Private columnZenkaiYuukyuFuyoNissu As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissuKei As Global.System.Data.DataColumn

        Private columnYuukyuFurikaeKbn As Global.System.Data.DataColumn

        Private columnJikanYuukyuFuyoKbn As Global.System.Data.DataColumn

        Private columnJikanYuukyuFuyoNissu As Global.System.Data.DataColumn

        Private columnYuukyuKurikoshiNissu As Global.System.Data.DataColumn

        Private columnYuukyuKijunDate1 As Global.System.Data.DataColumn

        Private columnYuukyuKijunDate1Kbn As Global.System.Data.DataColumn

        Private columnYuukyuKijunDate2 As Global.System.Data.DataColumn

        Private columnCloudKyuyoKbn As Global.System.Data.DataColumn

        Private columnTsudoiRiyoshaID As Global.System.Data.DataColumn

        Private columnNenchoCalcKbn As Global.System.Data.DataColumn

        Private columnNenchoCalcResultKbn As Global.System.Data.DataColumn

        Private columnZenshokuKaishaName As Global.System.Data.DataColumn

        Private columnZenshokuTaishokuYmd As Global.System.Data.DataColumn

        Private columnZenshokuSoshikyugaku As Global.System.Data.DataColumn

        Private columnZenshokuShakaiHokenryo As Global.System.Data.DataColumn

        Private columnZenshokuSanshutsuZeigaku As Global.System.Data.DataColumn

        Private columnShahoShinkokuKojo As Global.System.Data.DataColumn

        Private columnShahoShokiboShinkokuKojo As Global.System.Data.DataColumn

        Private columnShahoShokiboKyuyoKojo As Global.System.Data.DataColumn

        Private columnKisetsuHiyatoiKbn As Global.System.Data.DataColumn

        Private columnNenchoHaiKojoKbn As Global.System.Data.DataColumn

        Private columnNenchoHaiKojoKbnResult As Global.System.Data.DataColumn

        Private columnNenchoRendoTaishoKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' The six ShainInfoYobiField columns each use a different storage type: Boolean, Integer,
        ''' Decimal, String, String and Date, in the order InitClass creates them. The typed row
        ''' properties do not cover them, so code reaches them through their column properties or
        ''' the row indexer.
        ''' </summary>
        Private columnShainInfoYobiFieldBit As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldInt As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldDecimal As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldChar As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldVachar As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldDatetime As Global.System.Data.DataColumn

        ''' <summary>
        ''' RowVersion is the only column typed as a byte array. It is outside the primary key, and
        ''' no typed row property reads or writes it, so it is reached through RowVersionColumn and
        ''' the row indexer.
        ''' </summary>
        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnJigyoshoCode As Global.System.Data.DataColumn

        Private columnBukaCode As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnShikyuKbnID As Global.System.Data.DataColumn

        Private columnShiharaiKbn As Global.System.Data.DataColumn

        Private columnShortTimeWorkKbn As Global.System.Data.DataColumn

        Private columnNyushaYmd As Global.System.Data.DataColumn

        Private columnTaishokuYmd As Global.System.Data.DataColumn

        Private columnKyushokuStartYmd As Global.System.Data.DataColumn

        Private columnKyushokuEndYmd As Global.System.Data.DataColumn

        Private columnShainStatus As Global.System.Data.DataColumn

        Private columnBiko As Global.System.Data.DataColumn

        Private columnHonShogaiKbn As Global.System.Data.DataColumn

        Private columnHonKafuKbn As Global.System.Data.DataColumn

        Private columnHonGakuseiKbn As Global.System.Data.DataColumn

        Private columnKounaiinKbn As Global.System.Data.DataColumn

        Private columnZeigakuhyoKbn As Global.System.Data.DataColumn

        Private columnTsukinhiKeisanKbn As Global.System.Data.DataColumn

        Private columnTsukinhi As Global.System.Data.DataColumn

        Private columnTsukinhiKoumokuKbn As Global.System.Data.DataColumn

        Private columnTsukinhiKoumokuID As Global.System.Data.DataColumn

        Private columnTsukinhiJyogen As Global.System.Data.DataColumn

        Private columnKotsuTsukinhi As Global.System.Data.DataColumn

        Private columnShainCode As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        ''' <summary>
        ''' KanriID is one of the four primary key columns, together with JimushoID, NaibuID and
        ''' StartYmd. Every row must therefore carry a non-null value here before it can be added to
        ''' the table.
        ''' </summary>
        Private columnKanriID As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShainNameFurigana As Global.System.Data.DataColumn

        Private columnShainName As Global.System.Data.DataColumn

        Private columnBirthday As Global.System.Data.DataColumn

        Private columnSeibetsu As Global.System.Data.DataColumn

        Private columnZipCode As Global.System.Data.DataColumn

        Private columnAddress1 As Global.System.Data.DataColumn

        Private columnAddress2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' StartYmd belongs to the primary key and is stored as a String, unlike the Date-typed
        ''' NyushaYmd or Birthday columns. Key matching and Rows.Find compare it as text, so two
        ''' rows whose StartYmd differs only in formatting count as different keys.
        ''' </summary>
        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShainMyNumberID As Global.System.Data.DataColumn

        Private columnYakushokuID As Global.System.Data.DataColumn

        Private columnZennenKanriID As Global.System.Data.DataColumn

        Private columnShainMyNumberKomonsakiID As Global.System.Data.DataColumn

        Private columnAddress1Furigana As Global.System.Data.DataColumn

        Private columnAddress2Furigana As Global.System.Data.DataColumn

        Private columnSpecialKojoTaishoKbn As Global.System.Data.DataColumn

        Private columnSpecialKojoGaku As Global.System.Data.DataColumn

        Private columnSpecialKojoGakuKbn As Global.System.Data.DataColumn

        Private columnSpecialKojoZan As Global.System.Data.DataColumn

        Private columnBirthdayInputKbn As Global.System.Data.DataColumn

        Private columnChushajoDai As Global.System.Data.DataColumn

        ''' <summary>
        ''' The table derives from TypedTableBase(Of M_NkyShainInfoRow), so For Each and LINQ over
        ''' it yield typed rows. The constructor names the table and builds all columns and the
        ''' primary key, which makes a standalone instance usable without a containing set.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            ' TableName is set before the columns are added. It must equal the name
            ' NkyShainInfoData.InitVars looks up; renaming it in only one place would leave the
            ' set's M_NkyShainInfo property Nothing after a clone.
            Me.TableName = "M_NkyShainInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Each ...Column property returns the field set by InitClass or InitVars. The row
        ''' accessors read ColumnName through these properties, so a field left Nothing because
        ''' InitVars did not find its column makes those accessors fail with NullReferenceException
        ''' rather than with a column-not-found error.
        ''' </summary>
        Public ReadOnly Property KotsuTsukinhiKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKotsuTsukinhiKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property KotsuTsukinhiKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKotsuTsukinhiKoumokuID
            End Get
        End Property

        Public ReadOnly Property KotsuTsukinhiJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKotsuTsukinhiJyogen
            End Get
        End Property

        Public ReadOnly Property HendoTsukinhiInputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHendoTsukinhiInputKbn
            End Get
        End Property

        Public ReadOnly Property TsukinKyoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinKyori
            End Get
        End Property

        Public ReadOnly Property TsukinKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinKbnID
            End Get
        End Property

        Public ReadOnly Property YuukyuFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFuyoKbn
            End Get
        End Property

        Public ReadOnly Property YuukyuKoushinTsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKoushinTsuki
            End Get
        End Property

        Public ReadOnly Property YuukyuFuyoGendoNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFuyoGendoNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuKoushinKaishiNenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKoushinKaishiNen
            End Get
        End Property

        Public ReadOnly Property YuukyuMinusKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuMinusKbn
            End Get
        End Property

        Public ReadOnly Property YuukyuKasanNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKasanNissu
            End Get
        End Property

        Public ReadOnly Property ZenkaiYuukyuFuyoNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenkaiYuukyuFuyoNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuFuyoGendoNissuKeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFuyoGendoNissuKei
            End Get
        End Property

        Public ReadOnly Property YuukyuFurikaeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFurikaeKbn
            End Get
        End Property

        Public ReadOnly Property JikanYuukyuFuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJikanYuukyuFuyoKbn
            End Get
        End Property

        Public ReadOnly Property JikanYuukyuFuyoNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJikanYuukyuFuyoNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuKurikoshiNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKurikoshiNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuKijunDate1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKijunDate1
            End Get
        End Property

        Public ReadOnly Property YuukyuKijunDate1KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKijunDate1Kbn
            End Get
        End Property

        Public ReadOnly Property YuukyuKijunDate2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKijunDate2
            End Get
        End Property

        Public ReadOnly Property CloudKyuyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCloudKyuyoKbn
            End Get
        End Property

        Public ReadOnly Property TsudoiRiyoshaIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsudoiRiyoshaID
            End Get
        End Property

        Public ReadOnly Property NenchoCalcKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoCalcKbn
            End Get
        End Property

        Public ReadOnly Property NenchoCalcResultKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoCalcResultKbn
            End Get
        End Property

        Public ReadOnly Property ZenshokuKaishaNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenshokuKaishaName
            End Get
        End Property

        Public ReadOnly Property ZenshokuTaishokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenshokuTaishokuYmd
            End Get
        End Property

        Public ReadOnly Property ZenshokuSoshikyugakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenshokuSoshikyugaku
            End Get
        End Property

        Public ReadOnly Property ZenshokuShakaiHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenshokuShakaiHokenryo
            End Get
        End Property

        Public ReadOnly Property ZenshokuSanshutsuZeigakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenshokuSanshutsuZeigaku
            End Get
        End Property

        Public ReadOnly Property ShahoShinkokuKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoShinkokuKojo
            End Get
        End Property

        Public ReadOnly Property ShahoShokiboShinkokuKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoShokiboShinkokuKojo
            End Get
        End Property

        Public ReadOnly Property ShahoShokiboKyuyoKojoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoShokiboKyuyoKojo
            End Get
        End Property

        Public ReadOnly Property KisetsuHiyatoiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKisetsuHiyatoiKbn
            End Get
        End Property

        Public ReadOnly Property NenchoHaiKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoHaiKojoKbn
            End Get
        End Property

        Public ReadOnly Property NenchoHaiKojoKbnResultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoHaiKojoKbnResult
            End Get
        End Property

        Public ReadOnly Property NenchoRendoTaishoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoRendoTaishoKbn
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldBit
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldInt
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldDecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldDecimal
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldChar
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldVacharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldVachar
            End Get
        End Property

        Public ReadOnly Property ShainInfoYobiFieldDatetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainInfoYobiFieldDatetime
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

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property

        Public ReadOnly Property JigyoshoCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJigyoshoCode
            End Get
        End Property

        Public ReadOnly Property BukaCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBukaCode
            End Get
        End Property

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Public ReadOnly Property ShikyuKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnID
            End Get
        End Property

        Public ReadOnly Property ShiharaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKbn
            End Get
        End Property

        Public ReadOnly Property ShortTimeWorkKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortTimeWorkKbn
            End Get
        End Property

        Public ReadOnly Property NyushaYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNyushaYmd
            End Get
        End Property

        Public ReadOnly Property TaishokuYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTaishokuYmd
            End Get
        End Property

        Public ReadOnly Property KyushokuStartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyushokuStartYmd
            End Get
        End Property

        Public ReadOnly Property KyushokuEndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyushokuEndYmd
            End Get
        End Property

        Public ReadOnly Property ShainStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainStatus
            End Get
        End Property

        Public ReadOnly Property BikoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBiko
            End Get
        End Property

        Public ReadOnly Property HonShogaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonShogaiKbn
            End Get
        End Property

        Public ReadOnly Property HonKafuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonKafuKbn
            End Get
        End Property

        Public ReadOnly Property HonGakuseiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHonGakuseiKbn
            End Get
        End Property

        Public ReadOnly Property KounaiinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounaiinKbn
            End Get
        End Property

        Public ReadOnly Property ZeigakuhyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZeigakuhyoKbn
            End Get
        End Property

        Public ReadOnly Property TsukinhiKeisanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinhiKeisanKbn
            End Get
        End Property

        Public ReadOnly Property TsukinhiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinhi
            End Get
        End Property

        Public ReadOnly Property TsukinhiKoumokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinhiKoumokuKbn
            End Get
        End Property

        Public ReadOnly Property TsukinhiKoumokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinhiKoumokuID
            End Get
        End Property

        Public ReadOnly Property TsukinhiJyogenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukinhiJyogen
            End Get
        End Property

        Public ReadOnly Property KotsuTsukinhiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKotsuTsukinhi
            End Get
        End Property

        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
            End Get
        End Property

        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property

        ''' <summary>
        ''' KanriIDColumn is the third key column. Rows.Find expects its value in that position,
        ''' after JimushoID and NaibuID and before StartYmd.
        ''' </summary>
        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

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

        Public ReadOnly Property ShainNameFuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainNameFurigana
            End Get
        End Property

        Public ReadOnly Property ShainNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainName
            End Get
        End Property

        Public ReadOnly Property BirthdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthday
            End Get
        End Property

        Public ReadOnly Property SeibetsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeibetsu
            End Get
        End Property

        Public ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property

        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property

        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property

        ''' <summary>
        ''' StartYmdColumn is the last key column. A Rows.Find call passes four values in the order
        ''' JimushoID, NaibuID, KanriID, StartYmd, with StartYmd given as a String, for example
        ''' Find(New Object() {"J1", 1, 10, "S1"}).
        ''' </summary>
        Public ReadOnly Property StartYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartYmd
            End Get
        End Property

        Public ReadOnly Property EndYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndYmd
            End Get
        End Property

        Public ReadOnly Property ShainMyNumberIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainMyNumberID
            End Get
        End Property

        Public ReadOnly Property YakushokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuID
            End Get
        End Property

        Public ReadOnly Property ZennenKanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZennenKanriID
            End Get
        End Property

        Public ReadOnly Property ShainMyNumberKomonsakiIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainMyNumberKomonsakiID
            End Get
        End Property

        Public ReadOnly Property Address1FuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1Furigana
            End Get
        End Property

        Public ReadOnly Property Address2FuriganaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2Furigana
            End Get
        End Property

        Public ReadOnly Property SpecialKojoTaishoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecialKojoTaishoKbn
            End Get
        End Property

        Public ReadOnly Property SpecialKojoGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecialKojoGaku
            End Get
        End Property

        Public ReadOnly Property SpecialKojoGakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecialKojoGakuKbn
            End Get
        End Property

        Public ReadOnly Property SpecialKojoZanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSpecialKojoZan
            End Get
        End Property

        Public ReadOnly Property BirthdayInputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBirthdayInputKbn
            End Get
        End Property

        Public ReadOnly Property ChushajoDaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChushajoDai
            End Get
        End Property

        ''' <summary>
        ''' Reports Rows.Count, which still includes rows marked Deleted until their changes are
        ''' accepted. Browsable(False) only hides the property from designer property grids.
        ''' </summary>
        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Default indexer, so table(i) returns a typed row. The index is zero-based over Rows, and
        ''' an index outside 0 to Count - 1 throws from the Rows collection. The cast holds for rows
        ''' made by this table, because NewRowFromBuilder builds only M_NkyShainInfoRow. For
        ''' example, with three rows table(2) is the last one and table(3) throws
        ''' IndexOutOfRangeException.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainInfoRow
            Get
                Return CType(Me.Rows(index), M_NkyShainInfoRow)
            End Get
        End Property

        ''' <summary>
        ''' The four typed events are raised by the OnRow... overrides below, each after the
        ''' matching untyped DataTable event. A handler on RowChanging therefore runs before a
        ''' handler on M_NkyShainInfoRowChanging for the same change.
        ''' </summary>
        Public Event M_NkyShainInfoRowChanging As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowChanged As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowDeleting As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowDeleted As M_NkyShainInfoRowChangeEventHandler

        ''' <summary>
        ''' Attaches a detached row made by NewM_NkyShainInfoRow. Rows.Add enforces the primary key:
        ''' a null in JimushoID, NaibuID, KanriID or StartYmd throws NoNullAllowedException, and a
        ''' duplicate of all four throws ConstraintException. For example, with ("J1", 1, 10, "S1")
        ''' present, adding ("J1", 1, 10, "S2") succeeds, but adding ("J1", 1, 10, "S1") again
        ''' fails. A row that already belongs to a table is rejected with ArgumentException.
        ''' </summary>
        Public Overloads Sub AddM_NkyShainInfoRow(ByVal row As M_NkyShainInfoRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The base Clone builds the copy through CreateInstance and gives it this table's schema
        ''' but no rows. The copy's column objects are the ones the base clone sets up, so InitVars
        ''' rebinds the cached column fields by name before the copy is returned.
        ''' </summary>
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainInfoDataTable = CType(MyBase.Clone(), M_NkyShainInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' CreateInstance lets the base Clone and Copy produce an instance of this typed class
        ''' rather than a plain DataTable. The CType in Clone depends on that.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainInfoDataTable()
        End Function

        ''' <summary>
        ''' Refreshes each cached column field from Columns by name. DataColumnCollection returns
        ''' Nothing for a name it does not hold, so a column absent from the schema leaves its field
        ''' Nothing instead of throwing here. It is Friend and is called by Clone and by the set's
        ''' InitVars.
        ''' </summary>
        Friend Sub InitVars()
            ' Every name string in this block must match the name given to the same column in
            ' InitClass. A typo would not fail here, but it would leave that column's property
            ' Nothing after any clone.
            Me.columnKotsuTsukinhiKoumokuKbn = MyBase.Columns("KotsuTsukinhiKoumokuKbn")
            Me.columnKotsuTsukinhiKoumokuID = MyBase.Columns("KotsuTsukinhiKoumokuID")
            Me.columnKotsuTsukinhiJyogen = MyBase.Columns("KotsuTsukinhiJyogen")
            Me.columnHendoTsukinhiInputKbn = MyBase.Columns("HendoTsukinhiInputKbn")
            Me.columnTsukinKyori = MyBase.Columns("TsukinKyori")
            Me.columnTsukinKbnID = MyBase.Columns("TsukinKbnID")
            Me.columnYuukyuFuyoKbn = MyBase.Columns("YuukyuFuyoKbn")
            Me.columnYuukyuKoushinTsuki = MyBase.Columns("YuukyuKoushinTsuki")
            Me.columnYuukyuFuyoGendoNissu = MyBase.Columns("YuukyuFuyoGendoNissu")
            Me.columnYuukyuKoushinKaishiNen = MyBase.Columns("YuukyuKoushinKaishiNen")
            Me.columnYuukyuMinusKbn = MyBase.Columns("YuukyuMinusKbn")
            Me.columnYuukyuKasanNissu = MyBase.Columns("YuukyuKasanNissu")
            Me.columnZenkaiYuukyuFuyoNissu = MyBase.Columns("ZenkaiYuukyuFuyoNissu")
            Me.columnYuukyuFuyoGendoNissuKei = MyBase.Columns("YuukyuFuyoGendoNissuKei")
            Me.columnYuukyuFurikaeKbn = MyBase.Columns("YuukyuFurikaeKbn")
            Me.columnJikanYuukyuFuyoKbn = MyBase.Columns("JikanYuukyuFuyoKbn")
            Me.columnJikanYuukyuFuyoNissu = MyBase.Columns("JikanYuukyuFuyoNissu")
            Me.columnYuukyuKurikoshiNissu = MyBase.Columns("YuukyuKurikoshiNissu")
            Me.columnYuukyuKijunDate1 = MyBase.Columns("YuukyuKijunDate1")
            Me.columnYuukyuKijunDate1Kbn = MyBase.Columns("YuukyuKijunDate1Kbn")
            Me.columnYuukyuKijunDate2 = MyBase.Columns("YuukyuKijunDate2")
            Me.columnCloudKyuyoKbn = MyBase.Columns("CloudKyuyoKbn")
            Me.columnTsudoiRiyoshaID = MyBase.Columns("TsudoiRiyoshaID")
            Me.columnNenchoCalcKbn = MyBase.Columns("NenchoCalcKbn")
            Me.columnNenchoCalcResultKbn = MyBase.Columns("NenchoCalcResultKbn")
            Me.columnZenshokuKaishaName = MyBase.Columns("ZenshokuKaishaName")
            Me.columnZenshokuTaishokuYmd = MyBase.Columns("ZenshokuTaishokuYmd")
            Me.columnZenshokuSoshikyugaku = MyBase.Columns("ZenshokuSoshikyugaku")
            Me.columnZenshokuShakaiHokenryo = MyBase.Columns("ZenshokuShakaiHokenryo")
            Me.columnZenshokuSanshutsuZeigaku = MyBase.Columns("ZenshokuSanshutsuZeigaku")
            Me.columnShahoShinkokuKojo = MyBase.Columns("ShahoShinkokuKojo")
            Me.columnShahoShokiboShinkokuKojo = MyBase.Columns("ShahoShokiboShinkokuKojo")
            Me.columnShahoShokiboKyuyoKojo = MyBase.Columns("ShahoShokiboKyuyoKojo")
            Me.columnKisetsuHiyatoiKbn = MyBase.Columns("KisetsuHiyatoiKbn")
            Me.columnNenchoHaiKojoKbn = MyBase.Columns("NenchoHaiKojoKbn")
            Me.columnNenchoHaiKojoKbnResult = MyBase.Columns("NenchoHaiKojoKbnResult")
            Me.columnNenchoRendoTaishoKbn = MyBase.Columns("NenchoRendoTaishoKbn")
            Me.columnShainInfoYobiFieldBit = MyBase.Columns("ShainInfoYobiFieldBit")
            Me.columnShainInfoYobiFieldInt = MyBase.Columns("ShainInfoYobiFieldInt")
            Me.columnShainInfoYobiFieldDecimal = MyBase.Columns("ShainInfoYobiFieldDecimal")
            Me.columnShainInfoYobiFieldChar = MyBase.Columns("ShainInfoYobiFieldChar")
            Me.columnShainInfoYobiFieldVachar = MyBase.Columns("ShainInfoYobiFieldVachar")
            Me.columnShainInfoYobiFieldDatetime = MyBase.Columns("ShainInfoYobiFieldDatetime")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnShikyuKbnID = MyBase.Columns("ShikyuKbnID")
            Me.columnShiharaiKbn = MyBase.Columns("ShiharaiKbn")
            Me.columnShortTimeWorkKbn = MyBase.Columns("ShortTimeWorkKbn")
            Me.columnNyushaYmd = MyBase.Columns("NyushaYmd")
            Me.columnTaishokuYmd = MyBase.Columns("TaishokuYmd")
            Me.columnKyushokuStartYmd = MyBase.Columns("KyushokuStartYmd")
            Me.columnKyushokuEndYmd = MyBase.Columns("KyushokuEndYmd")
            Me.columnShainStatus = MyBase.Columns("ShainStatus")
            Me.columnBiko = MyBase.Columns("Biko")
            Me.columnHonShogaiKbn = MyBase.Columns("HonShogaiKbn")
            Me.columnHonKafuKbn = MyBase.Columns("HonKafuKbn")
            Me.columnHonGakuseiKbn = MyBase.Columns("HonGakuseiKbn")
            Me.columnKounaiinKbn = MyBase.Columns("KounaiinKbn")
            Me.columnZeigakuhyoKbn = MyBase.Columns("ZeigakuhyoKbn")
            Me.columnTsukinhiKeisanKbn = MyBase.Columns("TsukinhiKeisanKbn")
            Me.columnTsukinhi = MyBase.Columns("Tsukinhi")
            Me.columnTsukinhiKoumokuKbn = MyBase.Columns("TsukinhiKoumokuKbn")
            Me.columnTsukinhiKoumokuID = MyBase.Columns("TsukinhiKoumokuID")
            Me.columnTsukinhiJyogen = MyBase.Columns("TsukinhiJyogen")
            Me.columnKotsuTsukinhi = MyBase.Columns("KotsuTsukinhi")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnSeibetsu = MyBase.Columns("Seibetsu")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShainMyNumberID = MyBase.Columns("ShainMyNumberID")
            Me.columnYakushokuID = MyBase.Columns("YakushokuID")
            Me.columnZennenKanriID = MyBase.Columns("ZennenKanriID")
            Me.columnShainMyNumberKomonsakiID = MyBase.Columns("ShainMyNumberKomonsakiID")
            Me.columnAddress1Furigana = MyBase.Columns("Address1Furigana")
            Me.columnAddress2Furigana = MyBase.Columns("Address2Furigana")
            Me.columnSpecialKojoTaishoKbn = MyBase.Columns("SpecialKojoTaishoKbn")
            Me.columnSpecialKojoGaku = MyBase.Columns("SpecialKojoGaku")
            Me.columnSpecialKojoGakuKbn = MyBase.Columns("SpecialKojoGakuKbn")
            Me.columnSpecialKojoZan = MyBase.Columns("SpecialKojoZan")
            Me.columnBirthdayInputKbn = MyBase.Columns("BirthdayInputKbn")
            Me.columnChushajoDai = MyBase.Columns("ChushajoDai")
        End Sub

        ''' <summary>
        ''' Creates every column with its name and storage type and adds it, then adds the primary
        ''' key last, because the constraint needs its four columns already in Columns. The columns
        ''' get no default values, so a new row holds DBNull in every column until a value is set.
        ''' </summary>
        Private Sub InitClass()
            ' The constructor arguments are the name, the storage type, Nothing as the expression
            ' (so the column stores values instead of computing them), and MappingType.Element.
            ' With Element, WriteXml writes each value as a child element of its row rather than
            ' as an attribute.
            Me.columnKotsuTsukinhiKoumokuKbn = New Global.System.Data.DataColumn("KotsuTsukinhiKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKotsuTsukinhiKoumokuKbn)
            Me.columnKotsuTsukinhiKoumokuID = New Global.System.Data.DataColumn("KotsuTsukinhiKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKotsuTsukinhiKoumokuID)
            Me.columnKotsuTsukinhiJyogen = New Global.System.Data.DataColumn("KotsuTsukinhiJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKotsuTsukinhiJyogen)
            Me.columnHendoTsukinhiInputKbn = New Global.System.Data.DataColumn("HendoTsukinhiInputKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHendoTsukinhiInputKbn)
            Me.columnTsukinKyori = New Global.System.Data.DataColumn("TsukinKyori", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinKyori)
            Me.columnTsukinKbnID = New Global.System.Data.DataColumn("TsukinKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinKbnID)
            Me.columnYuukyuFuyoKbn = New Global.System.Data.DataColumn("YuukyuFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoKbn)
            Me.columnYuukyuKoushinTsuki = New Global.System.Data.DataColumn("YuukyuKoushinTsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKoushinTsuki)
            Me.columnYuukyuFuyoGendoNissu = New Global.System.Data.DataColumn("YuukyuFuyoGendoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoGendoNissu)
            Me.columnYuukyuKoushinKaishiNen = New Global.System.Data.DataColumn("YuukyuKoushinKaishiNen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKoushinKaishiNen)
            Me.columnYuukyuMinusKbn = New Global.System.Data.DataColumn("YuukyuMinusKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuMinusKbn)
            Me.columnYuukyuKasanNissu = New Global.System.Data.DataColumn("YuukyuKasanNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKasanNissu)
            Me.columnZenkaiYuukyuFuyoNissu = New Global.System.Data.DataColumn("ZenkaiYuukyuFuyoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenkaiYuukyuFuyoNissu)
            Me.columnYuukyuFuyoGendoNissuKei = New Global.System.Data.DataColumn("YuukyuFuyoGendoNissuKei", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoGendoNissuKei)
            Me.columnYuukyuFurikaeKbn = New Global.System.Data.DataColumn("YuukyuFurikaeKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFurikaeKbn)
            Me.columnJikanYuukyuFuyoKbn = New Global.System.Data.DataColumn("JikanYuukyuFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanYuukyuFuyoKbn)
            Me.columnJikanYuukyuFuyoNissu = New Global.System.Data.DataColumn("JikanYuukyuFuyoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanYuukyuFuyoNissu)
            Me.columnYuukyuKurikoshiNissu = New Global.System.Data.DataColumn("YuukyuKurikoshiNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKurikoshiNissu)
            ' Date columns store DateTime values. Assigning text that cannot be converted to a
            ' date through the row indexer throws ArgumentException from the column's conversion.
            Me.columnYuukyuKijunDate1 = New Global.System.Data.DataColumn("YuukyuKijunDate1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKijunDate1)
            Me.columnYuukyuKijunDate1Kbn = New Global.System.Data.DataColumn("YuukyuKijunDate1Kbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKijunDate1Kbn)
            Me.columnYuukyuKijunDate2 = New Global.System.Data.DataColumn("YuukyuKijunDate2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKijunDate2)
            Me.columnCloudKyuyoKbn = New Global.System.Data.DataColumn("CloudKyuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCloudKyuyoKbn)
            Me.columnTsudoiRiyoshaID = New Global.System.Data.DataColumn("TsudoiRiyoshaID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsudoiRiyoshaID)
            Me.columnNenchoCalcKbn = New Global.System.Data.DataColumn("NenchoCalcKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoCalcKbn)
            Me.columnNenchoCalcResultKbn = New Global.System.Data.DataColumn("NenchoCalcResultKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoCalcResultKbn)
            Me.columnZenshokuKaishaName = New Global.System.Data.DataColumn("ZenshokuKaishaName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenshokuKaishaName)
            Me.columnZenshokuTaishokuYmd = New Global.System.Data.DataColumn("ZenshokuTaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenshokuTaishokuYmd)
            Me.columnZenshokuSoshikyugaku = New Global.System.Data.DataColumn("ZenshokuSoshikyugaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenshokuSoshikyugaku)
            Me.columnZenshokuShakaiHokenryo = New Global.System.Data.DataColumn("ZenshokuShakaiHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenshokuShakaiHokenryo)
            Me.columnZenshokuSanshutsuZeigaku = New Global.System.Data.DataColumn("ZenshokuSanshutsuZeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenshokuSanshutsuZeigaku)
            Me.columnShahoShinkokuKojo = New Global.System.Data.DataColumn("ShahoShinkokuKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoShinkokuKojo)
            Me.columnShahoShokiboShinkokuKojo = New Global.System.Data.DataColumn("ShahoShokiboShinkokuKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoShokiboShinkokuKojo)
            Me.columnShahoShokiboKyuyoKojo = New Global.System.Data.DataColumn("ShahoShokiboKyuyoKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShahoShokiboKyuyoKojo)
            Me.columnKisetsuHiyatoiKbn = New Global.System.Data.DataColumn("KisetsuHiyatoiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKisetsuHiyatoiKbn)
            Me.columnNenchoHaiKojoKbn = New Global.System.Data.DataColumn("NenchoHaiKojoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoHaiKojoKbn)
            Me.columnNenchoHaiKojoKbnResult = New Global.System.Data.DataColumn("NenchoHaiKojoKbnResult", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoHaiKojoKbnResult)
            Me.columnNenchoRendoTaishoKbn = New Global.System.Data.DataColumn("NenchoRendoTaishoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoRendoTaishoKbn)
            Me.columnShainInfoYobiFieldBit = New Global.System.Data.DataColumn("ShainInfoYobiFieldBit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldBit)
            Me.columnShainInfoYobiFieldInt = New Global.System.Data.DataColumn("ShainInfoYobiFieldInt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldInt)
            Me.columnShainInfoYobiFieldDecimal = New Global.System.Data.DataColumn("ShainInfoYobiFieldDecimal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldDecimal)
            Me.columnShainInfoYobiFieldChar = New Global.System.Data.DataColumn("ShainInfoYobiFieldChar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldChar)
            Me.columnShainInfoYobiFieldVachar = New Global.System.Data.DataColumn("ShainInfoYobiFieldVachar", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldVachar)
            Me.columnShainInfoYobiFieldDatetime = New Global.System.Data.DataColumn("ShainInfoYobiFieldDatetime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainInfoYobiFieldDatetime)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnShikyuKbnID = New Global.System.Data.DataColumn("ShikyuKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnID)
            Me.columnShiharaiKbn = New Global.System.Data.DataColumn("ShiharaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKbn)
            Me.columnShortTimeWorkKbn = New Global.System.Data.DataColumn("ShortTimeWorkKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortTimeWorkKbn)
            Me.columnNyushaYmd = New Global.System.Data.DataColumn("NyushaYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNyushaYmd)
            Me.columnTaishokuYmd = New Global.System.Data.DataColumn("TaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYmd)
            Me.columnKyushokuStartYmd = New Global.System.Data.DataColumn("KyushokuStartYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyushokuStartYmd)
            Me.columnKyushokuEndYmd = New Global.System.Data.DataColumn("KyushokuEndYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyushokuEndYmd)
            Me.columnShainStatus = New Global.System.Data.DataColumn("ShainStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainStatus)
            Me.columnBiko = New Global.System.Data.DataColumn("Biko", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiko)
            Me.columnHonShogaiKbn = New Global.System.Data.DataColumn("HonShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonShogaiKbn)
            Me.columnHonKafuKbn = New Global.System.Data.DataColumn("HonKafuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonKafuKbn)
            Me.columnHonGakuseiKbn = New Global.System.Data.DataColumn("HonGakuseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonGakuseiKbn)
            Me.columnKounaiinKbn = New Global.System.Data.DataColumn("KounaiinKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounaiinKbn)
            Me.columnZeigakuhyoKbn = New Global.System.Data.DataColumn("ZeigakuhyoKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigakuhyoKbn)
            Me.columnTsukinhiKeisanKbn = New Global.System.Data.DataColumn("TsukinhiKeisanKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinhiKeisanKbn)
            Me.columnTsukinhi = New Global.System.Data.DataColumn("Tsukinhi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinhi)
            Me.columnTsukinhiKoumokuKbn = New Global.System.Data.DataColumn("TsukinhiKoumokuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinhiKoumokuKbn)
            Me.columnTsukinhiKoumokuID = New Global.System.Data.DataColumn("TsukinhiKoumokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinhiKoumokuID)
            Me.columnTsukinhiJyogen = New Global.System.Data.DataColumn("TsukinhiJyogen", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTsukinhiJyogen)
            Me.columnKotsuTsukinhi = New Global.System.Data.DataColumn("KotsuTsukinhi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKotsuTsukinhi)
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnSeibetsu = New Global.System.Data.DataColumn("Seibetsu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeibetsu)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            ' StartYmd and EndYmd are created as String, while the other ...Ymd columns are Date.
            ' Their values are therefore kept as text exactly as supplied, and equality or
            ' ordering on them is textual.
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShainMyNumberID = New Global.System.Data.DataColumn("ShainMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainMyNumberID)
            Me.columnYakushokuID = New Global.System.Data.DataColumn("YakushokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuID)
            Me.columnZennenKanriID = New Global.System.Data.DataColumn("ZennenKanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZennenKanriID)
            Me.columnShainMyNumberKomonsakiID = New Global.System.Data.DataColumn("ShainMyNumberKomonsakiID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainMyNumberKomonsakiID)
            Me.columnAddress1Furigana = New Global.System.Data.DataColumn("Address1Furigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1Furigana)
            Me.columnAddress2Furigana = New Global.System.Data.DataColumn("Address2Furigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2Furigana)
            Me.columnSpecialKojoTaishoKbn = New Global.System.Data.DataColumn("SpecialKojoTaishoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialKojoTaishoKbn)
            Me.columnSpecialKojoGaku = New Global.System.Data.DataColumn("SpecialKojoGaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialKojoGaku)
            Me.columnSpecialKojoGakuKbn = New Global.System.Data.DataColumn("SpecialKojoGakuKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialKojoGakuKbn)
            Me.columnSpecialKojoZan = New Global.System.Data.DataColumn("SpecialKojoZan", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSpecialKojoZan)
            Me.columnBirthdayInputKbn = New Global.System.Data.DataColumn("BirthdayInputKbn", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthdayInputKbn)
            Me.columnChushajoDai = New Global.System.Data.DataColumn("ChushajoDai", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChushajoDai)
            ' Adds a unique constraint named Constraint1 over JimushoID, NaibuID, KanriID and
            ' StartYmd with isPrimaryKey True. This also makes the four columns the table's
            ' PrimaryKey and sets AllowDBNull to False on each. Uniqueness applies to the
            ' combination, not to each column: many rows may share a JimushoID as long as one of
            ' the other three differs. The column order here is the order Rows.Find expects its
            ' key values.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID, Me.columnStartYmd}, True))
        End Sub

        ''' <summary>
        ''' Returns a detached row with this table's schema. It is not in Rows until
        ''' AddM_NkyShainInfoRow is called, so its four key columns can be filled first without
        ''' tripping the constraint.
        ''' </summary>
        Public Function NewM_NkyShainInfoRow() As M_NkyShainInfoRow
            Return CType(Me.NewRow(), M_NkyShainInfoRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this, and so does loading data. It is what makes every row of the
        ''' table an M_NkyShainInfoRow, which the casts in Item, NewM_NkyShainInfoRow and the
        ''' OnRow... overrides rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainInfoRow(builder)
        End Function

        ''' <summary>
        ''' The base class uses this type when it creates arrays of rows, such as the results of
        ''' Select, so those arrays hold M_NkyShainInfoRow items.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainInfoRow)
        End Function

        ''' <summary>
        ''' The base call comes first, so the untyped RowChanged event and the base processing
        ''' finish before typed handlers see the row. e.Action then tells handlers what happened,
        ''' for example Add when a row joined the table or Change after an edit.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainInfoRowChanged(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires before the change is applied. An exception thrown from a typed handler here
        ''' propagates out of the assignment or Add that triggered the event.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainInfoRowChanging(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires after the row has been marked Deleted. Reading its current values through the
        ''' typed properties then throws DeletedRowInaccessibleException, so handlers should rely on
        ''' e.Action or on the original row version.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainInfoRowDeleted(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        ''' <summary>
        ''' Fires before the deletion, while the row's current values can still be read. It is
        ''' therefore the place for handlers that need the data of the row being deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainInfoRowDeleting(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        ''' <summary>
        ''' Rows.Remove detaches the row at once instead of marking it Deleted, so the table keeps
        ''' no pending delete for that row. Delete on the row, by contrast, leaves it in the Deleted
        ''' state until its changes are accepted. Removing a row that is not in this table throws.
        ''' </summary>
        Public Sub RemoveM_NkyShainInfoRow(ByVal row As M_NkyShainInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoRow
        ''' <summary>
        ''' Friend constructor, so rows come only from the table's NewRowFromBuilder, which supplies
        ''' the builder the base DataRow needs. The table is cached once, so every accessor below
        ''' reaches its column properties without a cast each time.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Me.Table is the table that built the row. Casting it here fixes the typed table for
            ' the row's whole life, and every property below depends on this field being set.
            Me.tableM_NkyShainInfo = CType(Me.Table, M_NkyShainInfoDataTable)
        End Sub

        ''' <summary>
        ''' The N-prefixed properties read and write the raw column value as Object. DBNull comes
        ''' back as DBNull.Value and can be written back to clear the column, which the typed
        ''' setters cannot do because they take only their declared type.
        ''' </summary>
        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                ' On a row that is in the table, this assignment raises the table's RowChanging
                ' and RowChanged events and their typed counterparts, with Action Change.
                Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' NShainCode and ShainCode share one column. Setting it through either and reading through
        ''' the other lets a caller choose between the raw value and the NStr-processed string.
        ''' </summary>
        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter hands the raw value, which may be DBNull, to NullReplace.NStr instead of
        ''' casting it. This property therefore has no StrongTypingException path of its own, and
        ''' what a null column yields depends on that helper. The setter stores the string as given.
        ''' </summary>
        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the NullReplace-based getters, this one casts directly, so it throws on a null
        ''' value; test the column with IsNull(LastUpdateTimeColumn) before reading.
        ''' </summary>
        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    ' The column holds only Date values or DBNull, so the InvalidCastException
                    ' caught here comes from a null. It is wrapped in a StrongTypingException
                    ' whose message says the LastUpdateTime value in table M_NkyShainInfo is
                    ' DBNull, with the cast error kept as the inner exception.
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Gives the raw key value. KanriID is in the primary key, so writing DBNull.Value through
        ''' this setter on a row already in the table throws NoNullAllowedException.
        ''' </summary>
        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter converts through NullReplace.NInt, and the setter writes an Integer. A change
        ''' to a key column is checked against the other rows, so giving two rows the same four key
        ''' values throws ConstraintException at the assignment.
        ''' </summary>
        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' JimushoID is the first key column and is stored as a String, while NaibuID and KanriID
        ''' are Integer. The getter converts through NullReplace.NStr.
        ''' </summary>
        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' NaibuID is the second key column. It is read through NullReplace.NInt, and because it is
        ''' part of the key, a row in the table can never hold DBNull here.
        ''' </summary>
        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainName() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' NBirthday returns the raw value and does not throw on DBNull, unlike Birthday. It suits
        ''' callers that want to test the value or pass it on without first calling IsBirthdayNull.
        ''' </summary>
        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Same cast-and-rewrap pattern as LastUpdateTime: reading a null Birthday throws
        ''' StrongTypingException, so callers check IsBirthdayNull first or use NBirthday.
        ''' BirthdayInputKbn is a separate Integer column and is not consulted here.
        ''' </summary>
        Public Property Birthday() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSeibetsu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property Seibetsu() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZipCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NAddress1() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address1Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address1Column.ColumnName) = value
            End Set
        End Property

        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address2Column.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address2Column.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' StartYmd is a key column held as text. The setter stores the string unchanged, so the
        ''' caller decides its format, and rows are unique on that text. Setting it to a value
        ''' already used with the same JimushoID, NaibuID and KanriID throws ConstraintException.
        ''' </summary>
        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' EndYmd is also a String column, but it is not in the key, so several rows may share the
        ''' same value and it may be null.
        ''' </summary>
        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainMyNumberID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' ShainMyNumberID has an Object form and an Integer form read through NullReplace.NInt.
        ''' IsShainMyNumberIDNull and SetShainMyNumberIDNull act on the same column.
        ''' </summary>
        Public Property ShainMyNumberID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property YakushokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' ZennenKanriID is a separate Integer column outside the key. A row may hold any value
        ''' here, including one equal to another row's KanriID.
        ''' </summary>
        Public Property ZennenKanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainMyNumberKomonsakiID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property Address1Furigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName) = value
            End Set
        End Property

        Public Property Address2Furigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Boolean column read through NullReplace.NBool, so a null value goes to that helper
        ''' instead of raising an exception in this getter.
        ''' </summary>
        Public Property SpecialKojoTaishoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSpecialKojoGaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' SpecialKojoGaku and SpecialKojoZan are Decimal columns read through NullReplace.NDec,
        ''' and SpecialKojoGakuKbn between them is an Integer column. Each is set independently; no
        ''' accessor here ties the three together.
        ''' </summary>
        Public Property SpecialKojoGaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property SpecialKojoGakuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSpecialKojoZan() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName) = value
            End Set
        End Property

        Public Property SpecialKojoZan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName) = value
            End Set
        End Property

        Public Property BirthdayInputKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NChushajoDai() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName) = value
            End Set
        End Property

        Public Property ChushajoDai() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName) = value
            End Set
        End Property

        ''' <summary>
        ''' Each Is...Null helper calls DataRow.IsNull with the column name and returns True only
        ''' for DBNull. Any stored value, even an empty string or zero, counts as not null. On a row
        ''' in the Deleted state the check throws DeletedRowInaccessibleException.
        ''' </summary>
        Public Function IsKotsuTsukinhiKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Each Set...Null helper writes Convert.DBNull, the same value as DBNull.Value. Afterwards
        ''' the matching Is...Null returns True, and the N-prefixed getter for that column, where
        ''' there is one, returns DBNull. None of these helpers touches a key column, which could
        ''' not hold DBNull anyway.
        ''' </summary>
        Public Sub SetKotsuTsukinhiKoumokuKbnNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetKotsuTsukinhiKoumokuIDNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName)
        End Function

        Public Sub SetKotsuTsukinhiJyogenNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName)
        End Function

        Public Sub SetTsukinKbnIDNull()
            Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKoushinTsukiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuKeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuKeiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
        End Function

        Public Sub SetJikanYuukyuFuyoNissuNull()
            Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' YuukyuKijunDate1 and YuukyuKijunDate2 are Date columns, and YuukyuKijunDate1Kbn is a
        ''' Boolean column. Each can be tested and cleared on its own, so a row may hold one date
        ''' without the other.
        ''' </summary>
        Public Function IsYuukyuKijunDate1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName)
        End Function

        Public Sub SetYuukyuKijunDate1Null()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDate1KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKijunDate1KbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDate2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName)
        End Function

        Public Sub SetYuukyuKijunDate2Null()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TelColumn.ColumnName)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBukaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName)
        End Function

        Public Sub SetBukaCodeNull()
            Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' NyushaYmd, TaishokuYmd, KyushokuStartYmd and KyushokuEndYmd are Date columns that may
        ''' each be null on their own. Nothing in this row ties an end date to its start date.
        ''' </summary>
        Public Function IsNyushaYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName)
        End Function

        Public Sub SetNyushaYmdNull()
            Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName)
        End Function

        Public Sub SetTaishokuYmdNull()
            Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyushokuStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName)
        End Function

        Public Sub SetKyushokuStartYmdNull()
            Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyushokuEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName)
        End Function

        Public Sub SetKyushokuEndYmdNull()
            Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName)
        End Function

        Public Sub SetTsukinhiNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName)
        End Function

        Public Sub SetTsukinhiKoumokuKbnNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName)
        End Function

        Public Sub SetTsukinhiKoumokuIDNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName)
        End Function

        Public Sub SetTsukinhiJyogenNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName)
        End Function

        Public Sub SetKotsuTsukinhiNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Checking this before reading Birthday avoids the StrongTypingException that the Birthday
        ''' getter throws on DBNull.
        ''' </summary>
        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName)
        End Function

        ''' <summary>
        ''' Clears only the Birthday column. BirthdayInputKbn keeps its value, because no accessor
        ''' here updates one column when the other changes.
        ''' </summary>
        Public Sub SetBirthdayNull()
            Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName)
        End Function

        Public Sub SetZipCodeNull()
            Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' Clearing ShainMyNumberID leaves ShainMyNumberKomonsakiID, a separate String column,
        ''' unchanged.
        ''' </summary>
        Public Function IsShainMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName)
        End Function

        Public Sub SetShainMyNumberIDNull()
            Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row the event refers to, already typed. It is the same object as e.Row in the
        ''' untyped event, cast rather than copied.
        ''' </summary>
        Private eventRow As M_NkyShainInfoRow

        ''' <summary>
        ''' The DataRowAction taken from the untyped event, for example Add, Change, Delete or
        ''' Commit. It tells handlers what kind of change the row went through.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' The table's OnRow... overrides create one of these for each typed event they raise. Both
        ''' values are fixed at construction and exposed read-only.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyShainInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' Returns the row passed at construction. During M_NkyShainInfoRowDeleted this row is
        ''' already in the Deleted state, so its current values can no longer be read through its
        ''' typed properties.
        ''' </summary>
        Public ReadOnly Property Row() As M_NkyShainInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Lets a single handler tell apart changes that share one signature, such as Add and
        ''' Change on M_NkyShainInfoRowChanged.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

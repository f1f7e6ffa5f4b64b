' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyBasicInfoData
    ''' <summary>
    ''' Cached table reference that the M_NkyBasicInfo property returns. InitClass sets it at
    ''' construction, and InitVars resets it from Tables after a clone. This keeps the property
    ''' pointing at the table that this DataSet's own collection holds.
    ''' </summary>
    Private tableM_NkyBasicInfo As M_NkyBasicInfoDataTable

    Public Sub New()
        MyBase.New()
        ' BeginInit and EndInit bracket InitClass, so the DataSet adds its table during one
        ' initialization block. Any setup the DataSet defers is completed when EndInit runs.
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyBasicInfo() As M_NkyBasicInfoDataTable
        Get
            ' No lookup happens here. On a clone, the value depends on InitVars having run, and it
            ' is Nothing if the clone holds no table named M_NkyBasicInfo.
            Return Me.tableM_NkyBasicInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        ' The base Clone builds a new NkyBasicInfoData with the same schema and no rows, then
        ' replaces its tables with copies. The clone's field would otherwise still refer to the
        ' table its constructor made. Example: ds.Clone().M_NkyBasicInfo returns a table whose
        ' DataSet is the clone and whose Rows.Count is 0.
        Dim cln As NkyBasicInfoData = CType(MyBase.Clone(), NkyBasicInfoData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        ' The name must match the TableName set in the table constructor. CType throws
        ' InvalidCastException if a table of that name is a plain DataTable, and the If covers the
        ' case where no such table exists.
        Me.tableM_NkyBasicInfo = CType(MyBase.Tables("M_NkyBasicInfo"), M_NkyBasicInfoDataTable)
        If Me.tableM_NkyBasicInfo IsNot Nothing Then
            ' Passes the rebinding down, so members the table caches are refreshed against the
            ' cloned table rather than the original.
            Me.tableM_NkyBasicInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        ' DataSetName is fixed here. XML written by the DataSet uses it as the root element name,
        ' so changing it changes that output.
        Me.DataSetName = "NkyBasicInfoData"
        ' The table is created before it is added, so the field and Tables("M_NkyBasicInfo") hold
        ' one instance. Adding a second table with the same name would throw
        ' DuplicateNameException.
        Me.tableM_NkyBasicInfo = New M_NkyBasicInfoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyBasicInfo)
    End Sub

    ''' <summary>
    ''' Handler signature for the typed row events. The e argument carries the row and the
    ''' DataRowAction fixed when the event object was built.
    ''' </summary>
    Public Delegate Sub M_NkyBasicInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyBasicInfoRowChangeEvent)

    Partial Public Class M_NkyBasicInfoDataTable
        ''' <summary>
        ''' Each column field below backs the read-only property with the same name plus "Column".
        ''' The getters return the stored object with no lookup, so code that compares DataColumn
        ''' references sees one instance per field.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShainKbn As Global.System.Data.DataColumn

        Private columnShainHyojiJunKbn As Global.System.Data.DataColumn

        Private columnMeisaiKbn As Global.System.Data.DataColumn

        Private columnJikanKbn As Global.System.Data.DataColumn

        Private columnJyuminzeiCodeAutoSetKbn As Global.System.Data.DataColumn

        Private columnKyuyoShimebi As Global.System.Data.DataColumn

        Private columnKyuyoShiharaiKbn As Global.System.Data.DataColumn

        Private columnKyuyoShiharaibi As Global.System.Data.DataColumn

        Private columnHokenChoshuKbn As Global.System.Data.DataColumn

        Private columnTokuteiTekiyoJigyoshoKbn As Global.System.Data.DataColumn

        Private columnJyuminzeiChoshuStartKbn As Global.System.Data.DataColumn

        Private columnShikyuHasuShori As Global.System.Data.DataColumn

        Private columnKojoHasuShori As Global.System.Data.DataColumn

        Private columnShoyoKiteiKaisu As Global.System.Data.DataColumn

        Private columnShoyoShahoChoshuKbn As Global.System.Data.DataColumn

        Private columnShoyoKikanTsukisu As Global.System.Data.DataColumn

        Private columnCalenderInputKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' NichiShoteiRoudouJikan, TsukiShoteiRoudouNissu and TsukiShoteiRoudouJikan each have
        ''' IsNull and SetNull helpers on M_NkyBasicInfoRow. Callers can test these columns for
        ''' DBNull before reading a typed value.
        ''' </summary>
        Private columnNichiShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnShoteiRoudouInputKbn As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouNissu As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouNissuKbn As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouJikan As Global.System.Data.DataColumn

        Private columnTsukiShoteiRoudouJikanKbn As Global.System.Data.DataColumn

        Private columnYuukyuKijunDateSetteiZumiKbn As Global.System.Data.DataColumn

        Private columnYuukyuFuyoKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' Of the Yuukyu columns from here down to YuukyuFuyoGendoNissuKei, null helpers exist for
        ''' KoushinTsuki, FuyoGendoNissu, KoushinKaishiNen, KasanNissu, KurikoshiNissu and
        ''' FuyoGendoNissuKei.
        ''' </summary>
        Private columnYuukyuKoushinTsuki As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissu As Global.System.Data.DataColumn

        Private columnYuukyuKoushinKaishiNen As Global.System.Data.DataColumn

        Private columnYuukyuMinusKbn As Global.System.Data.DataColumn

        Private columnYuukyuKasanNissu As Global.System.Data.DataColumn

        Private columnYuukyuKurikoshiKbn As Global.System.Data.DataColumn

        Private columnYuukyuKurikoshiNissu As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissuKei As Global.System.Data.DataColumn

        Private columnYuukyuFurikaeKbn As Global.System.Data.DataColumn

        Private columnYuukyuFurikaeTanniKbn As Global.System.Data.DataColumn

        Private columnJikanYuukyuFuyoKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' JikanYuukyuFuyoNissu has IsNull and SetNull helpers on the row. JikanYuukyuFuyoKbn above
        ''' it is a separate column with its own getter.
        ''' </summary>
        Private columnJikanYuukyuFuyoNissu As Global.System.Data.DataColumn

        ''' <summary>
        ''' YuukyuKanzanJikan, YuukyuKijunDate, YuukyuChutoNyushaDateFrom and
        ''' YuukyuChutoNyushaDateTo all have row null helpers. The From and To values are stored as
        ''' independent columns.
        ''' </summary>
        Private columnYuukyuKanzanJikan As Global.System.Data.DataColumn

        Private columnYuukyuKanzanJikanKbn As Global.System.Data.DataColumn

        Private columnYuukyuKijunDate As Global.System.Data.DataColumn

        Private columnYuukyuOutputTaishoKbn As Global.System.Data.DataColumn

        Private columnYuukyuChutoNyushaDateFrom As Global.System.Data.DataColumn

        Private columnYuukyuChutoNyushaDateTo As Global.System.Data.DataColumn

        Private columnGyoseikuCheckKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' Both Shaho columns here, ShahoSaishinKaishiYm and ShahoSaishuJikkouYmd, have IsNull and
        ''' SetNull helpers on the row.
        ''' </summary>
        Private columnShahoSaishinKaishiYm As Global.System.Data.DataColumn

        Private columnShahoSaishuJikkouYmd As Global.System.Data.DataColumn

        ''' <summary>
        ''' KoyoRyoritsu has row null helpers. KoyoRyoritsuKbn is a distinct column that is reached
        ''' only through its getter in this class.
        ''' </summary>
        Private columnKoyoRyoritsu As Global.System.Data.DataColumn

        Private columnKoyoRyoritsuKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' GaisanHokenryo and the four Kakutei and Gaisan Ryoritsu columns that follow each have
        ''' IsNull and SetNull helpers on the row.
        ''' </summary>
        Private columnGaisanHokenryo As Global.System.Data.DataColumn

        Private columnKakuteiRousaiRyoritsu As Global.System.Data.DataColumn

        Private columnKakuteiKoyoRyoritsu As Global.System.Data.DataColumn

        Private columnGaisanRousaiRyoritsu As Global.System.Data.DataColumn

        Private columnGaisanKoyoRyoritsu As Global.System.Data.DataColumn

        Private columnAmanoImportFile As Global.System.Data.DataColumn

        Private columnIkoKbn As Global.System.Data.DataColumn

        Private columnAllReCalcKbn As Global.System.Data.DataColumn

        Private columnMyNumberResetFlg As Global.System.Data.DataColumn

        Private columnMyNumberRecalcFlg As Global.System.Data.DataColumn

        Private columnGensenHokokuKbn As Global.System.Data.DataColumn

        Private columnGensenShiharaiKafusokuKbn As Global.System.Data.DataColumn

        Private columnGensenOutputJunKbn As Global.System.Data.DataColumn

        Private columnGensenJukyushaNumberKbn As Global.System.Data.DataColumn

        Private columnGensenMuShikyuOutputKbn As Global.System.Data.DataColumn

        Private columnGensenFuyoKomokuOutputKbn As Global.System.Data.DataColumn

        Private columnGensenNameInyoKbn As Global.System.Data.DataColumn

        Private columnGensenAddressInyoKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' The Nofusho columns largely come in value and Kbn pairs, such as Address1 with
        ''' Address1Kbn and Tel with TelKbn. Null helpers exist for both sides of the Zipcode and
        ''' Tel pairs, and for the Kbn side of Address1, Address2, Name, Number and ZeimushoName.
        ''' </summary>
        Private columnNofushoKbn As Global.System.Data.DataColumn

        Private columnNofushoEntryMonth As Global.System.Data.DataColumn

        Private columnNofushoEntryKikan As Global.System.Data.DataColumn

        Private columnNofushoEntryFromMonth As Global.System.Data.DataColumn

        Private columnNofushoEntryToMonth As Global.System.Data.DataColumn

        Private columnNofushoZeimushoName As Global.System.Data.DataColumn

        Private columnNofushoZeimushoNameKbn As Global.System.Data.DataColumn

        Private columnNofushoZeimushoNumber As Global.System.Data.DataColumn

        Private columnNofushoNumber As Global.System.Data.DataColumn

        Private columnNofushoNumberKbn As Global.System.Data.DataColumn

        Private columnNofushoNumberMaitsuki As Global.System.Data.DataColumn

        Private columnNofushoNumberTokurei As Global.System.Data.DataColumn

        Private columnNofushoAddress1 As Global.System.Data.DataColumn

        Private columnNofushoAddress1Kbn As Global.System.Data.DataColumn

        Private columnNofushoAddress2 As Global.System.Data.DataColumn

        Private columnNofushoAddress2Kbn As Global.System.Data.DataColumn

        Private columnNofushoName As Global.System.Data.DataColumn

        Private columnNofushoNameKbn As Global.System.Data.DataColumn

        Private columnNofushoZipcode As Global.System.Data.DataColumn

        Private columnNofushoZipcodeKbn As Global.System.Data.DataColumn

        Private columnNofushoTel As Global.System.Data.DataColumn

        Private columnNofushoTelKbn As Global.System.Data.DataColumn

        Private columnNofushoInyoDataKbn As Global.System.Data.DataColumn

        Private columnNofushoInyoDataAddressKbn As Global.System.Data.DataColumn

        ''' <summary>
        ''' NofushoMiseisanGaku has row null helpers. NofushoMiseisanGakuKbn and
        ''' NofushoZennenMiseisanGaku are separate columns.
        ''' </summary>
        Private columnNofushoMiseisanGaku As Global.System.Data.DataColumn

        Private columnNofushoMiseisanGakuKbn As Global.System.Data.DataColumn

        Private columnNofushoZennenMiseisanGaku As Global.System.Data.DataColumn

        Private columnNofushoColorKbn As Global.System.Data.DataColumn

        Private columnNofushoZeroKbn As Global.System.Data.DataColumn

        Private columnLastShikyuKbn As Global.System.Data.DataColumn

        Private columnLastShikyuTsukiKai As Global.System.Data.DataColumn

        Private columnLastShotokuZeiIkoKbn As Global.System.Data.DataColumn

        Private columnKaniYoshikiKbn As Global.System.Data.DataColumn

        Private columnShotokuKakudaiTukinKbn As Global.System.Data.DataColumn

        Private columnChinAgeKigyoKbn As Global.System.Data.DataColumn

        Private columnChinAgeKigyoKurikoshiKojoKbn As Global.System.Data.DataColumn

        Private columnChinAgeKosodateKbn As Global.System.Data.DataColumn

        Private columnTeigakuGenzeiKbn As Global.System.Data.DataColumn

        Private columnTeigakuGenzeiOutputName As Global.System.Data.DataColumn

        ''' <summary>
        ''' Six BasicInfoYobiField columns, one per suffix. Null helpers exist for the Int, Decimal,
        ''' Vachar and Datetime ones.
        ''' </summary>
        Private columnBasicInfoYobiFieldBit As Global.System.Data.DataColumn

        Private columnBasicInfoYobiFieldInt As Global.System.Data.DataColumn

        Private columnBasicInfoYobiFieldDecimal As Global.System.Data.DataColumn

        Private columnBasicInfoYobiFieldChar As Global.System.Data.DataColumn

        Private columnBasicInfoYobiFieldVachar As Global.System.Data.DataColumn

        Private columnBasicInfoYobiFieldDatetime As Global.System.Data.DataColumn

        Private columnUpdateVersion As Global.System.Data.DataColumn

        ''' <summary>
        ''' Ver281Dummy and UpdateRyoritsu each have IsNull and SetNull helpers on the row.
        ''' </summary>
        Private columnVer281Dummy As Global.System.Data.DataColumn

        Private columnUpdateRyoritsu As Global.System.Data.DataColumn

        Private columnKenpoDefaultMessageFlg As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            ' TableName is set before InitClass. NkyBasicInfoData.InitVars finds this table by the
            ' same string after cloning, so the two literals must stay equal.
            Me.TableName = "M_NkyBasicInfo"
            Me.BeginInit()
            ' The table's own BeginInit and EndInit bracket its InitClass, so column setup counts
            ' as initialization rather than as schema edits.
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Returns the same DataColumn object on every call. The row null helpers read ColumnName
        ''' from these getters rather than using literals, so they follow any rename of the column.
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

        Public ReadOnly Property ShainKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainKbn
            End Get
        End Property

        Public ReadOnly Property ShainHyojiJunKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainHyojiJunKbn
            End Get
        End Property

        Public ReadOnly Property MeisaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMeisaiKbn
            End Get
        End Property

        Public ReadOnly Property JikanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJikanKbn
            End Get
        End Property

        Public ReadOnly Property JyuminzeiCodeAutoSetKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiCodeAutoSetKbn
            End Get
        End Property

        Public ReadOnly Property KyuyoShimebiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShimebi
            End Get
        End Property

        Public ReadOnly Property KyuyoShiharaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShiharaiKbn
            End Get
        End Property

        Public ReadOnly Property KyuyoShiharaibiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKyuyoShiharaibi
            End Get
        End Property

        Public ReadOnly Property HokenChoshuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHokenChoshuKbn
            End Get
        End Property

        Public ReadOnly Property TokuteiTekiyoJigyoshoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTokuteiTekiyoJigyoshoKbn
            End Get
        End Property

        Public ReadOnly Property JyuminzeiChoshuStartKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJyuminzeiChoshuStartKbn
            End Get
        End Property

        Public ReadOnly Property ShikyuHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuHasuShori
            End Get
        End Property

        Public ReadOnly Property KojoHasuShoriColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKojoHasuShori
            End Get
        End Property

        Public ReadOnly Property ShoyoKiteiKaisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoKiteiKaisu
            End Get
        End Property

        Public ReadOnly Property ShoyoShahoChoshuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoShahoChoshuKbn
            End Get
        End Property

        Public ReadOnly Property ShoyoKikanTsukisuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoyoKikanTsukisu
            End Get
        End Property

        Public ReadOnly Property CalenderInputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalenderInputKbn
            End Get
        End Property

        ''' <summary>
        ''' Backs IsNichiShoteiRoudouJikanNull and SetNichiShoteiRoudouJikanNull through its
        ''' ColumnName.
        ''' </summary>
        Public ReadOnly Property NichiShoteiRoudouJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNichiShoteiRoudouJikan
            End Get
        End Property

        Public ReadOnly Property ShoteiRoudouInputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShoteiRoudouInputKbn
            End Get
        End Property

        Public ReadOnly Property TsukiShoteiRoudouNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouNissu
            End Get
        End Property

        Public ReadOnly Property TsukiShoteiRoudouNissuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouNissuKbn
            End Get
        End Property

        Public ReadOnly Property TsukiShoteiRoudouJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouJikan
            End Get
        End Property

        Public ReadOnly Property TsukiShoteiRoudouJikanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTsukiShoteiRoudouJikanKbn
            End Get
        End Property

        Public ReadOnly Property YuukyuKijunDateSetteiZumiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKijunDateSetteiZumiKbn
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

        Public ReadOnly Property YuukyuKurikoshiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKurikoshiKbn
            End Get
        End Property

        Public ReadOnly Property YuukyuKurikoshiNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKurikoshiNissu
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

        Public ReadOnly Property YuukyuFurikaeTanniKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFurikaeTanniKbn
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

        Public ReadOnly Property YuukyuKanzanJikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKanzanJikan
            End Get
        End Property

        Public ReadOnly Property YuukyuKanzanJikanKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKanzanJikanKbn
            End Get
        End Property

        ''' <summary>
        ''' Passing this object to the row indexer, row(table.YuukyuKijunDateColumn), avoids the
        ''' by-name lookup that the string-based null helpers perform on each call.
        ''' </summary>
        Public ReadOnly Property YuukyuKijunDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKijunDate
            End Get
        End Property

        Public ReadOnly Property YuukyuOutputTaishoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuOutputTaishoKbn
            End Get
        End Property

        Public ReadOnly Property YuukyuChutoNyushaDateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuChutoNyushaDateFrom
            End Get
        End Property

        Public ReadOnly Property YuukyuChutoNyushaDateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuChutoNyushaDateTo
            End Get
        End Property

        Public ReadOnly Property GyoseikuCheckKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGyoseikuCheckKbn
            End Get
        End Property

        Public ReadOnly Property ShahoSaishinKaishiYmColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoSaishinKaishiYm
            End Get
        End Property

        Public ReadOnly Property ShahoSaishuJikkouYmdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShahoSaishuJikkouYmd
            End Get
        End Property

        ''' <summary>
        ''' The row's IsKoyoRyoritsuNull and SetKoyoRyoritsuNull reach the column through this
        ''' getter.
        ''' </summary>
        Public ReadOnly Property KoyoRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoRyoritsu
            End Get
        End Property

        Public ReadOnly Property KoyoRyoritsuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyoRyoritsuKbn
            End Get
        End Property

        Public ReadOnly Property GaisanHokenryoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaisanHokenryo
            End Get
        End Property

        Public ReadOnly Property KakuteiRousaiRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKakuteiRousaiRyoritsu
            End Get
        End Property

        Public ReadOnly Property KakuteiKoyoRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKakuteiKoyoRyoritsu
            End Get
        End Property

        Public ReadOnly Property GaisanRousaiRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaisanRousaiRyoritsu
            End Get
        End Property

        Public ReadOnly Property GaisanKoyoRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGaisanKoyoRyoritsu
            End Get
        End Property

        Public ReadOnly Property AmanoImportFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmanoImportFile
            End Get
        End Property

        Public ReadOnly Property IkoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIkoKbn
            End Get
        End Property

        Public ReadOnly Property AllReCalcKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllReCalcKbn
            End Get
        End Property

        Public ReadOnly Property MyNumberResetFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyNumberResetFlg
            End Get
        End Property

        Public ReadOnly Property MyNumberRecalcFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyNumberRecalcFlg
            End Get
        End Property

        Public ReadOnly Property GensenHokokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenHokokuKbn
            End Get
        End Property

        Public ReadOnly Property GensenShiharaiKafusokuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenShiharaiKafusokuKbn
            End Get
        End Property

        Public ReadOnly Property GensenOutputJunKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenOutputJunKbn
            End Get
        End Property

        Public ReadOnly Property GensenJukyushaNumberKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenJukyushaNumberKbn
            End Get
        End Property

        Public ReadOnly Property GensenMuShikyuOutputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenMuShikyuOutputKbn
            End Get
        End Property

        Public ReadOnly Property GensenFuyoKomokuOutputKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenFuyoKomokuOutputKbn
            End Get
        End Property

        Public ReadOnly Property GensenNameInyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenNameInyoKbn
            End Get
        End Property

        Public ReadOnly Property GensenAddressInyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGensenAddressInyoKbn
            End Get
        End Property

        Public ReadOnly Property NofushoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoKbn
            End Get
        End Property

        Public ReadOnly Property NofushoEntryMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoEntryMonth
            End Get
        End Property

        Public ReadOnly Property NofushoEntryKikanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoEntryKikan
            End Get
        End Property

        Public ReadOnly Property NofushoEntryFromMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoEntryFromMonth
            End Get
        End Property

        Public ReadOnly Property NofushoEntryToMonthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoEntryToMonth
            End Get
        End Property

        Public ReadOnly Property NofushoZeimushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZeimushoName
            End Get
        End Property

        Public ReadOnly Property NofushoZeimushoNameKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZeimushoNameKbn
            End Get
        End Property

        Public ReadOnly Property NofushoZeimushoNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZeimushoNumber
            End Get
        End Property

        ''' <summary>
        ''' NofushoNumberColumn and NofushoNumberKbnColumn return different column objects. Only the
        ''' Kbn column has null helpers on the row.
        ''' </summary>
        Public ReadOnly Property NofushoNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoNumber
            End Get
        End Property

        Public ReadOnly Property NofushoNumberKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoNumberKbn
            End Get
        End Property

        Public ReadOnly Property NofushoNumberMaitsukiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoNumberMaitsuki
            End Get
        End Property

        Public ReadOnly Property NofushoNumberTokureiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoNumberTokurei
            End Get
        End Property

        Public ReadOnly Property NofushoAddress1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoAddress1
            End Get
        End Property

        Public ReadOnly Property NofushoAddress1KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoAddress1Kbn
            End Get
        End Property

        Public ReadOnly Property NofushoAddress2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoAddress2
            End Get
        End Property

        Public ReadOnly Property NofushoAddress2KbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoAddress2Kbn
            End Get
        End Property

        Public ReadOnly Property NofushoNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoName
            End Get
        End Property

        Public ReadOnly Property NofushoNameKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoNameKbn
            End Get
        End Property

        Public ReadOnly Property NofushoZipcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZipcode
            End Get
        End Property

        Public ReadOnly Property NofushoZipcodeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZipcodeKbn
            End Get
        End Property

        Public ReadOnly Property NofushoTelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoTel
            End Get
        End Property

        Public ReadOnly Property NofushoTelKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoTelKbn
            End Get
        End Property

        Public ReadOnly Property NofushoInyoDataKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoInyoDataKbn
            End Get
        End Property

        Public ReadOnly Property NofushoInyoDataAddressKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoInyoDataAddressKbn
            End Get
        End Property

        Public ReadOnly Property NofushoMiseisanGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoMiseisanGaku
            End Get
        End Property

        Public ReadOnly Property NofushoMiseisanGakuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoMiseisanGakuKbn
            End Get
        End Property

        Public ReadOnly Property NofushoZennenMiseisanGakuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZennenMiseisanGaku
            End Get
        End Property

        Public ReadOnly Property NofushoColorKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoColorKbn
            End Get
        End Property

        Public ReadOnly Property NofushoZeroKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNofushoZeroKbn
            End Get
        End Property

        Public ReadOnly Property LastShikyuKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShikyuKbn
            End Get
        End Property

        Public ReadOnly Property LastShikyuTsukiKaiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShikyuTsukiKai
            End Get
        End Property

        Public ReadOnly Property LastShotokuZeiIkoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastShotokuZeiIkoKbn
            End Get
        End Property

        Public ReadOnly Property KaniYoshikiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaniYoshikiKbn
            End Get
        End Property

        Public ReadOnly Property ShotokuKakudaiTukinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShotokuKakudaiTukinKbn
            End Get
        End Property

        Public ReadOnly Property ChinAgeKigyoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinAgeKigyoKbn
            End Get
        End Property

        Public ReadOnly Property ChinAgeKigyoKurikoshiKojoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinAgeKigyoKurikoshiKojoKbn
            End Get
        End Property

        Public ReadOnly Property ChinAgeKosodateKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChinAgeKosodateKbn
            End Get
        End Property

        Public ReadOnly Property TeigakuGenzeiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeigakuGenzeiKbn
            End Get
        End Property

        Public ReadOnly Property TeigakuGenzeiOutputNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTeigakuGenzeiOutputName
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldBit
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldIntColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldInt
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldDecimalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldDecimal
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldCharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldChar
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldVacharColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldVachar
            End Get
        End Property

        Public ReadOnly Property BasicInfoYobiFieldDatetimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBasicInfoYobiFieldDatetime
            End Get
        End Property

        Public ReadOnly Property UpdateVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateVersion
            End Get
        End Property

        ''' <summary>
        ''' Supplies the column that IsVer281DummyNull and SetVer281DummyNull resolve by name.
        ''' </summary>
        Public ReadOnly Property Ver281DummyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVer281Dummy
            End Get
        End Property

        Public ReadOnly Property UpdateRyoritsuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateRyoritsu
            End Get
        End Property

        Public ReadOnly Property KenpoDefaultMessageFlgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKenpoDefaultMessageFlg
            End Get
        End Property

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        Public ReadOnly Property LastUpdateUserIDColumn() As Global.System.Data.DataColumn
            Get
                ' The last column getter. Like the others, it does no validation and returns the
                ' field as stored.
                Return Me.columnLastUpdateUserID
            End Get
        End Property

    End Class

    Partial Public Class M_NkyBasicInfoRow
        ''' <summary>
        ''' IsNull(String) resolves the column by name in the row's table on every call. It then
        ''' checks the row's default version: the proposed value while an edit is open, otherwise
        ''' the current value.
        ''' </summary>
        Public Function IsNichiShoteiRoudouJikanNull() As Boolean
            ' For a row that has been deleted but not yet accepted, this check throws
            ' DeletedRowInaccessibleException instead of returning a Boolean.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetNichiShoteiRoudouJikanNull()
            ' Convert.DBNull is DBNull.Value. Storing it through the indexer goes through the same
            ' checks and change events as any other assignment. It would throw
            ' NoNullAllowedException if the column's AllowDBNull were False.
            Me(Me.tableM_NkyBasicInfo.NichiShoteiRoudouJikanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouNissuNull() As Boolean
            ' Example: inside BeginEdit, after SetTsukiShoteiRoudouNissuNull, this returns True.
            ' CancelEdit then restores the earlier value, and the answer reverts to what it was
            ' before the edit.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouNissuNull()
            ' On an attached row in the Unchanged state, replacing a value with DBNull makes the
            ' row Modified, so DataTable.GetChanges includes it until AcceptChanges or
            ' RejectChanges runs.
            Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukiShoteiRoudouJikanNull() As Boolean
            ' Returns True only for DBNull. A zero stored in the column counts as a value and
            ' gives False.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName)
        End Function

        Public Sub SetTsukiShoteiRoudouJikanNull()
            ' Only the Current version changes. The Original version keeps the prior value, so
            ' row(column, DataRowVersion.Original) still reads it until AcceptChanges.
            Me(Me.tableM_NkyBasicInfo.TsukiShoteiRoudouJikanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinTsukiNull() As Boolean
            ' The column name is resolved against the row's own table, so this works on a row that
            ' is detached as well as on one already in Rows.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKoushinTsukiNull()
            ' Example: with 4 stored and accepted, SetYuukyuKoushinTsukiNull followed by
            ' RejectChanges brings back 4, and IsYuukyuKoushinTsukiNull returns False again.
            Me(Me.tableM_NkyBasicInfo.YuukyuKoushinTsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuNull() As Boolean
            ' An open edit changes what this sees. After BeginEdit and a new value, the proposed
            ' value is tested, not the stored one.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuNull()
            ' If the column were ReadOnly, the assignment would throw ReadOnlyException and the
            ' value would stay as it was.
            Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinKaishiNenNull() As Boolean
            ' Same DBNull test as the other Is helpers. Only the column it resolves differs.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKoushinKaishiNenNull()
            ' After AcceptChanges, the DBNull written here becomes both the Original and the
            ' Current value of the column.
            Me(Me.tableM_NkyBasicInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKasanNissuNull() As Boolean
            ' A caller that reads YuukyuKasanNissu as a number can use this to avoid casting
            ' DBNull to a numeric type.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKasanNissuNull()
            ' Assigning DBNull raises ColumnChanging with ProposedValue equal to DBNull.Value, so
            ' a handler can still observe or reject the change there.
            Me(Me.tableM_NkyBasicInfo.YuukyuKasanNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKurikoshiNissuNull() As Boolean
            ' Returns False for any stored value, including 0.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKurikoshiNissuNull()
            ' For a row in the Added state the state stays Added. Only the stored value changes.
            Me(Me.tableM_NkyBasicInfo.YuukyuKurikoshiNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuKeiNull() As Boolean
            ' Looks up YuukyuFuyoGendoNissuKei, which is a separate column from
            ' YuukyuFuyoGendoNissu even though the names share a prefix.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuKeiNull()
            ' Clears only this column. YuukyuFuyoGendoNissu is left untouched.
            Me(Me.tableM_NkyBasicInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoNissuNull() As Boolean
            ' Resolves the column through JikanYuukyuFuyoNissuColumn and checks the default row
            ' version.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
        End Function

        Public Sub SetJikanYuukyuFuyoNissuNull()
            ' When it runs between BeginEdit and EndEdit, the row events are held until EndEdit.
            ' Outside an edit, they fire on this assignment.
            Me(Me.tableM_NkyBasicInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKanzanJikanNull() As Boolean
            ' Works by name, so it throws ArgumentException if the row's table has no column with
            ' that name.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKanzanJikanNull()
            ' Clearing this column does not alter YuukyuKanzanJikanKbn. Each column keeps its own
            ' value.
            Me(Me.tableM_NkyBasicInfo.YuukyuKanzanJikanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDateNull() As Boolean
            ' Tests YuukyuKijunDate for DBNull. A DateTime value of any date, including its
            ' minimum, counts as a value here.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKijunDateNull()
            ' The DBNull stays in place until a value is assigned, or until RejectChanges runs on
            ' a row whose earlier value was accepted.
            Me(Me.tableM_NkyBasicInfo.YuukyuKijunDateColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuChutoNyushaDateFromNull() As Boolean
            ' The From and To checks are independent, so one can be null while the other holds a
            ' date.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName)
        End Function

        Public Sub SetYuukyuChutoNyushaDateFromNull()
            ' Clearing DateFrom leaves YuukyuChutoNyushaDateTo as it was.
            Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateFromColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuChutoNyushaDateToNull() As Boolean
            ' Tests the To column alone. A caller checking a range needs both this and
            ' IsYuukyuChutoNyushaDateFromNull.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName)
        End Function

        Public Sub SetYuukyuChutoNyushaDateToNull()
            ' Same mechanism as the other Set helpers: DBNull goes through the string indexer of
            ' the row.
            Me(Me.tableM_NkyBasicInfo.YuukyuChutoNyushaDateToColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoSaishinKaishiYmNull() As Boolean
            ' Resolves ShahoSaishinKaishiYm by the ColumnName of its getter, not by a literal.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName)
        End Function

        Public Sub SetShahoSaishinKaishiYmNull()
            ' On a row deleted but not yet accepted, this assignment throws
            ' DeletedRowInaccessibleException instead of storing DBNull.
            Me(Me.tableM_NkyBasicInfo.ShahoSaishinKaishiYmColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoSaishuJikkouYmdNull() As Boolean
            ' Returns False for any stored value, so only an explicitly null or never-set column
            ' reads as True.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName)
        End Function

        Public Sub SetShahoSaishuJikkouYmdNull()
            ' The Original version of ShahoSaishuJikkouYmd is kept until AcceptChanges.
            Me(Me.tableM_NkyBasicInfo.ShahoSaishuJikkouYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyoRyoritsuNull() As Boolean
            ' Checks KoyoRyoritsu only. KoyoRyoritsuKbn is a separate column.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetKoyoRyoritsuNull()
            ' A row event raised by this assignment carries DataRowAction.Change when the row is
            ' already in the table.
            Me(Me.tableM_NkyBasicInfo.KoyoRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGaisanHokenryoNull() As Boolean
            ' Uses the default version. While an edit is open, an uncommitted value is what gets
            ' tested.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName)
        End Function

        Public Sub SetGaisanHokenryoNull()
            ' Clears GaisanHokenryo without touching the Gaisan Ryoritsu columns.
            Me(Me.tableM_NkyBasicInfo.GaisanHokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKakuteiRousaiRyoritsuNull() As Boolean
            ' Kakutei and Gaisan columns are tested separately, so each has its own Is helper.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetKakuteiRousaiRyoritsuNull()
            ' Same indexer path as the other Set helpers. A constraint on the column would apply
            ' to DBNull here as well.
            Me(Me.tableM_NkyBasicInfo.KakuteiRousaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKakuteiKoyoRyoritsuNull() As Boolean
            ' Returns True only when KakuteiKoyoRyoritsu holds DBNull.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetKakuteiKoyoRyoritsuNull()
            ' Stores DBNull for KakuteiKoyoRyoritsu only.
            Me(Me.tableM_NkyBasicInfo.KakuteiKoyoRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGaisanRousaiRyoritsuNull() As Boolean
            ' Resolves GaisanRousaiRyoritsu through its column getter on each call.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetGaisanRousaiRyoritsuNull()
            ' Clearing this leaves GaisanKoyoRyoritsu unchanged.
            Me(Me.tableM_NkyBasicInfo.GaisanRousaiRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsGaisanKoyoRyoritsuNull() As Boolean
            ' Checks the proposed value during an edit, otherwise the current one.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetGaisanKoyoRyoritsuNull()
            ' RejectChanges undoes this if the row had accepted values before it.
            Me(Me.tableM_NkyBasicInfo.GaisanKoyoRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAmanoImportFileNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName)
        End Function

        Public Sub SetAmanoImportFileNull()
            Me(Me.tableM_NkyBasicInfo.AmanoImportFileColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoZeimushoNameKbnNull() As Boolean
            ' Checks the Kbn column of the ZeimushoName pair. NofushoZeimushoName itself is not
            ' looked at.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoZeimushoNameKbnNull()
            ' Clears only NofushoZeimushoNameKbn.
            Me(Me.tableM_NkyBasicInfo.NofushoZeimushoNameKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoNumberKbnNull() As Boolean
            ' Tests NofushoNumberKbn, which is distinct from NofushoNumber.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoNumberKbnNull()
            ' Writes DBNull to NofushoNumberKbn only.
            Me(Me.tableM_NkyBasicInfo.NofushoNumberKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoAddress1KbnNull() As Boolean
            ' Address1Kbn and Address2Kbn are tested separately.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoAddress1KbnNull()
            ' Clears Address1Kbn. NofushoAddress1 keeps its value.
            Me(Me.tableM_NkyBasicInfo.NofushoAddress1KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoAddress2KbnNull() As Boolean
            ' Checks Address2Kbn through its getter's ColumnName.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoAddress2KbnNull()
            ' Clears Address2Kbn only.
            Me(Me.tableM_NkyBasicInfo.NofushoAddress2KbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoNameKbnNull() As Boolean
            ' Tests NofushoNameKbn, not NofushoName.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoNameKbnNull()
            ' Clears NofushoNameKbn only.
            Me(Me.tableM_NkyBasicInfo.NofushoNameKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoZipcodeNull() As Boolean
            ' Zipcode has helpers on both the value and the Kbn side. This one checks the value
            ' column.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName)
        End Function

        Public Sub SetNofushoZipcodeNull()
            ' Clearing NofushoZipcode does not clear NofushoZipcodeKbn.
            Me(Me.tableM_NkyBasicInfo.NofushoZipcodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoZipcodeKbnNull() As Boolean
            ' Checks the Kbn side of the Zipcode pair.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoZipcodeKbnNull()
            ' Clears NofushoZipcodeKbn only.
            Me(Me.tableM_NkyBasicInfo.NofushoZipcodeKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoTelNull() As Boolean
            ' Checks the value side of the Tel pair.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName)
        End Function

        Public Sub SetNofushoTelNull()
            ' Clearing NofushoTel leaves NofushoTelKbn unchanged.
            Me(Me.tableM_NkyBasicInfo.NofushoTelColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoTelKbnNull() As Boolean
            ' Tests the Kbn side of the Tel pair.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName)
        End Function

        Public Sub SetNofushoTelKbnNull()
            ' Clears NofushoTelKbn only.
            Me(Me.tableM_NkyBasicInfo.NofushoTelKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNofushoMiseisanGakuNull() As Boolean
            ' Tests NofushoMiseisanGaku, not NofushoZennenMiseisanGaku.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName)
        End Function

        Public Sub SetNofushoMiseisanGakuNull()
            ' Writes DBNull to NofushoMiseisanGaku only.
            Me(Me.tableM_NkyBasicInfo.NofushoMiseisanGakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBasicInfoYobiFieldIntNull() As Boolean
            ' Each BasicInfoYobiField column is checked on its own.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName)
        End Function

        Public Sub SetBasicInfoYobiFieldIntNull()
            Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldIntColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBasicInfoYobiFieldDecimalNull() As Boolean
            ' Checks the Decimal-suffixed BasicInfoYobiField column.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName)
        End Function

        Public Sub SetBasicInfoYobiFieldDecimalNull()
            Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDecimalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBasicInfoYobiFieldVacharNull() As Boolean
            ' Checks the Vachar-suffixed column, with the name spelled as the column getter spells
            ' it.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName)
        End Function

        Public Sub SetBasicInfoYobiFieldVacharNull()
            Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldVacharColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBasicInfoYobiFieldDatetimeNull() As Boolean
            ' Checks the Datetime-suffixed column.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName)
        End Function

        Public Sub SetBasicInfoYobiFieldDatetimeNull()
            Me(Me.tableM_NkyBasicInfo.BasicInfoYobiFieldDatetimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsVer281DummyNull() As Boolean
            ' Resolves Ver281Dummy through Ver281DummyColumn.ColumnName.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName)
        End Function

        Public Sub SetVer281DummyNull()
            Me(Me.tableM_NkyBasicInfo.Ver281DummyColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsUpdateRyoritsuNull() As Boolean
            ' Checks UpdateRyoritsu for DBNull in the default version.
            Return Me.IsNull(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName)
        End Function

        Public Sub SetUpdateRyoritsuNull()
            ' Clears UpdateRyoritsu with the same indexer path as the other helpers.
            Me(Me.tableM_NkyBasicInfo.UpdateRyoritsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyBasicInfoRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Fixed when the event object is built. Handlers reach the same row object even if that
        ''' row changes later.
        ''' </summary>
        Private eventRow As M_NkyBasicInfoRow

        ''' <summary>
        ''' One of the DataRowAction values. For example, Add comes from Rows.Add, Change from an
        ''' assignment, Delete from Delete, and Commit from AcceptChanges.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        ''' <summary>
        ''' Both arguments are stored exactly as given. A Nothing row is accepted, and Row then
        ''' returns Nothing.
        ''' </summary>
        Public Sub New(ByVal row As M_NkyBasicInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyBasicInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Handlers can branch on this value, for example to ignore Commit or Rollback
        ''' notifications and react only to Add or Change.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

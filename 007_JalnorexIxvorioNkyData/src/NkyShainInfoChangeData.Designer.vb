' Typed DataSet members (tables, columns, typed rows) in the form the DataSet designer generates,
' with the tables and columns that the SQL of the data access classes and the callers name.

Partial Public Class NkyShainInfoChangeData
    Inherits Global.System.Data.DataSet

    Private tableM_NkyShainInfo As M_NkyShainInfoDataTable

    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    Public ReadOnly Property M_NkyShainInfo() As M_NkyShainInfoDataTable
        Get
            Return Me.tableM_NkyShainInfo
        End Get
    End Property

    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As NkyShainInfoChangeData = CType(MyBase.Clone(), NkyShainInfoChangeData)
        cln.InitVars()
        Return cln
    End Function

    Friend Sub InitVars()
        Me.tableM_NkyShainInfo = CType(MyBase.Tables("M_NkyShainInfo"), M_NkyShainInfoDataTable)
        If Me.tableM_NkyShainInfo IsNot Nothing Then
            Me.tableM_NkyShainInfo.InitVars()
        End If
    End Sub

    Private Sub InitClass()
        Me.DataSetName = "NkyShainInfoChangeData"
        Me.tableM_NkyShainInfo = New M_NkyShainInfoDataTable()
        MyBase.Tables.Add(Me.tableM_NkyShainInfo)
    End Sub

    Public Delegate Sub M_NkyShainInfoRowChangeEventHandler(ByVal sender As Object, ByVal e As M_NkyShainInfoRowChangeEvent)

    Partial Public Class M_NkyShainInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyShainInfoRow)

        Private columnShainCode As Global.System.Data.DataColumn

        Private columnLastUpdateUserID As Global.System.Data.DataColumn

        Private columnLastUpdateTime As Global.System.Data.DataColumn

        Private columnKanriID As Global.System.Data.DataColumn

        Private columnShikyuKbnID As Global.System.Data.DataColumn

        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnShortTimeWorkKbn As Global.System.Data.DataColumn

        Private columnShainNameFurigana As Global.System.Data.DataColumn

        Private columnShainName As Global.System.Data.DataColumn

        Private columnBirthday As Global.System.Data.DataColumn

        Private columnSeibetsu As Global.System.Data.DataColumn

        Private columnKounaiinKbn As Global.System.Data.DataColumn

        Private columnZipCode As Global.System.Data.DataColumn

        Private columnAddress1 As Global.System.Data.DataColumn

        Private columnAddress2 As Global.System.Data.DataColumn

        Private columnJigyoshoCode As Global.System.Data.DataColumn

        Private columnBukaCode As Global.System.Data.DataColumn

        Private columnStartYmd As Global.System.Data.DataColumn

        Private columnEndYmd As Global.System.Data.DataColumn

        Private columnShainMyNumberID As Global.System.Data.DataColumn

        Private columnNenchoRendoTaishoKbn As Global.System.Data.DataColumn

        Private columnShainStatus As Global.System.Data.DataColumn

        Private columnNyushaYmd As Global.System.Data.DataColumn

        Private columnTaishokuYmd As Global.System.Data.DataColumn

        Private columnKoyouKbnID As Global.System.Data.DataColumn

        Private columnYakushokuID As Global.System.Data.DataColumn

        Private columnShiharaiKbn As Global.System.Data.DataColumn

        Private columnZennenKanriID As Global.System.Data.DataColumn

        Private columnYuukyuFuyoKbn As Global.System.Data.DataColumn

        Private columnYuukyuKoushinTsuki As Global.System.Data.DataColumn

        Private columnYuukyuMinusKbn As Global.System.Data.DataColumn

        Private columnZenkaiYuukyuFuyoNissu As Global.System.Data.DataColumn

        Private columnYuukyuKasanNissu As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissu As Global.System.Data.DataColumn

        Private columnYuukyuFuyoGendoNissuKei As Global.System.Data.DataColumn

        Private columnJikanYuukyuFuyoKbn As Global.System.Data.DataColumn

        Private columnJikanYuukyuFuyoNissu As Global.System.Data.DataColumn

        Private columnShainMyNumberKomonsakiID As Global.System.Data.DataColumn

        Private columnAddress1Furigana As Global.System.Data.DataColumn

        Private columnAddress2Furigana As Global.System.Data.DataColumn

        Private columnTel As Global.System.Data.DataColumn

        Private columnKyushokuStartYmd As Global.System.Data.DataColumn

        Private columnKyushokuEndYmd As Global.System.Data.DataColumn

        Private columnBiko As Global.System.Data.DataColumn

        Private columnHonShogaiKbn As Global.System.Data.DataColumn

        Private columnHonKafuKbn As Global.System.Data.DataColumn

        Private columnHonGakuseiKbn As Global.System.Data.DataColumn

        Private columnZeigakuhyoKbn As Global.System.Data.DataColumn

        Private columnTsukinhiKeisanKbn As Global.System.Data.DataColumn

        Private columnTsukinhi As Global.System.Data.DataColumn

        Private columnTsukinhiKoumokuKbn As Global.System.Data.DataColumn

        Private columnTsukinhiKoumokuID As Global.System.Data.DataColumn

        Private columnTsukinhiJyogen As Global.System.Data.DataColumn

        Private columnKotsuTsukinhi As Global.System.Data.DataColumn

        Private columnKotsuTsukinhiKoumokuKbn As Global.System.Data.DataColumn

        Private columnKotsuTsukinhiKoumokuID As Global.System.Data.DataColumn

        Private columnKotsuTsukinhiJyogen As Global.System.Data.DataColumn

        Private columnHendoTsukinhiInputKbn As Global.System.Data.DataColumn

        Private columnTsukinKyori As Global.System.Data.DataColumn

        Private columnTsukinKbnID As Global.System.Data.DataColumn

        Private columnYuukyuKoushinKaishiNen As Global.System.Data.DataColumn

        Private columnYuukyuFurikaeKbn As Global.System.Data.DataColumn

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

        Private columnShainInfoYobiFieldBit As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldInt As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldDecimal As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldChar As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldVachar As Global.System.Data.DataColumn

        Private columnShainInfoYobiFieldDatetime As Global.System.Data.DataColumn

        Private columnSpecialKojoTaishoKbn As Global.System.Data.DataColumn

        Private columnSpecialKojoGaku As Global.System.Data.DataColumn

        Private columnSpecialKojoGakuKbn As Global.System.Data.DataColumn

        Private columnSpecialKojoZan As Global.System.Data.DataColumn

        Private columnBirthdayInputKbn As Global.System.Data.DataColumn

        Private columnChushajoDai As Global.System.Data.DataColumn

        Private columnRowVersion As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New()
            Me.TableName = "M_NkyShainInfo"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        Public ReadOnly Property ShainCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainCode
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

        Public ReadOnly Property KanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKanriID
            End Get
        End Property

        Public ReadOnly Property ShikyuKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShikyuKbnID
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

        Public ReadOnly Property ShortTimeWorkKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortTimeWorkKbn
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

        Public ReadOnly Property KounaiinKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKounaiinKbn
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

        Public ReadOnly Property NenchoRendoTaishoKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNenchoRendoTaishoKbn
            End Get
        End Property

        Public ReadOnly Property ShainStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShainStatus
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

        Public ReadOnly Property KoyouKbnIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKoyouKbnID
            End Get
        End Property

        Public ReadOnly Property YakushokuIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushokuID
            End Get
        End Property

        Public ReadOnly Property ShiharaiKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShiharaiKbn
            End Get
        End Property

        Public ReadOnly Property ZennenKanriIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZennenKanriID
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

        Public ReadOnly Property YuukyuMinusKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuMinusKbn
            End Get
        End Property

        Public ReadOnly Property ZenkaiYuukyuFuyoNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZenkaiYuukyuFuyoNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuKasanNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKasanNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuFuyoGendoNissuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFuyoGendoNissu
            End Get
        End Property

        Public ReadOnly Property YuukyuFuyoGendoNissuKeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFuyoGendoNissuKei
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

        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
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

        Public ReadOnly Property YuukyuKoushinKaishiNenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuKoushinKaishiNen
            End Get
        End Property

        Public ReadOnly Property YuukyuFurikaeKbnColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYuukyuFurikaeKbn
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

        Public ReadOnly Property RowVersionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRowVersion
            End Get
        End Property

        <Global.System.ComponentModel.Browsable(False)>
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As M_NkyShainInfoRow
            Get
                Return CType(Me.Rows(index), M_NkyShainInfoRow)
            End Get
        End Property

        Public Event M_NkyShainInfoRowChanging As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowChanged As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowDeleting As M_NkyShainInfoRowChangeEventHandler

        Public Event M_NkyShainInfoRowDeleted As M_NkyShainInfoRowChangeEventHandler

        Public Overloads Sub AddM_NkyShainInfoRow(ByVal row As M_NkyShainInfoRow)
            Me.Rows.Add(row)
        End Sub

        Public Overloads Function AddM_NkyShainInfoRow(ByVal pShainCode As String, ByVal pLastUpdateUserID As String, ByVal pLastUpdateTime As Date, ByVal pKanriID As Integer, ByVal pShikyuKbnID As Integer, ByVal pJimushoID As String, ByVal pNaibuID As Integer, ByVal pShortTimeWorkKbn As Boolean, ByVal pShainNameFurigana As String, ByVal pShainName As String, ByVal pBirthday As Date, ByVal pSeibetsu As String, ByVal pKounaiinKbn As Boolean, ByVal pZipCode As String, ByVal pAddress1 As String, ByVal pAddress2 As String, ByVal pJigyoshoCode As Integer, ByVal pBukaCode As String, ByVal pStartYmd As String, ByVal pEndYmd As String, ByVal pShainMyNumberID As Integer, ByVal pNenchoRendoTaishoKbn As Boolean, ByVal pShainStatus As String, ByVal pNyushaYmd As Date, ByVal pTaishokuYmd As Date, ByVal pKoyouKbnID As Integer, ByVal pYakushokuID As Integer, ByVal pShiharaiKbn As String, ByVal pZennenKanriID As Integer, ByVal pYuukyuFuyoKbn As Boolean, ByVal pYuukyuKoushinTsuki As Integer, ByVal pYuukyuMinusKbn As Boolean, ByVal pZenkaiYuukyuFuyoNissu As Integer, ByVal pYuukyuKasanNissu As Integer, ByVal pYuukyuFuyoGendoNissu As Integer, ByVal pYuukyuFuyoGendoNissuKei As Integer, ByVal pJikanYuukyuFuyoKbn As Boolean, ByVal pJikanYuukyuFuyoNissu As Integer, ByVal pShainMyNumberKomonsakiID As String, ByVal pAddress1Furigana As String, ByVal pAddress2Furigana As String, ByVal pTel As String, ByVal pKyushokuStartYmd As Date, ByVal pKyushokuEndYmd As Date, ByVal pBiko As String, ByVal pHonShogaiKbn As String, ByVal pHonKafuKbn As String, ByVal pHonGakuseiKbn As Boolean, ByVal pZeigakuhyoKbn As String, ByVal pTsukinhiKeisanKbn As String, ByVal pTsukinhi As Decimal, ByVal pTsukinhiKoumokuKbn As String, ByVal pTsukinhiKoumokuID As Integer, ByVal pTsukinhiJyogen As Decimal, ByVal pKotsuTsukinhi As Decimal, ByVal pKotsuTsukinhiKoumokuKbn As String, ByVal pKotsuTsukinhiKoumokuID As Integer, ByVal pKotsuTsukinhiJyogen As Decimal, ByVal pHendoTsukinhiInputKbn As Boolean, ByVal pTsukinKyori As Integer, ByVal pTsukinKbnID As Integer, ByVal pYuukyuKoushinKaishiNen As Integer, ByVal pYuukyuFurikaeKbn As Boolean, ByVal pYuukyuKurikoshiNissu As Integer, ByVal pYuukyuKijunDate1 As Date, ByVal pYuukyuKijunDate1Kbn As Boolean, ByVal pYuukyuKijunDate2 As Date, ByVal pCloudKyuyoKbn As Boolean, ByVal pTsudoiRiyoshaID As String, ByVal pNenchoCalcKbn As String, ByVal pNenchoCalcResultKbn As Boolean, ByVal pZenshokuKaishaName As String, ByVal pZenshokuTaishokuYmd As Date, ByVal pZenshokuSoshikyugaku As Decimal, ByVal pZenshokuShakaiHokenryo As Decimal, ByVal pZenshokuSanshutsuZeigaku As Decimal, ByVal pShahoShinkokuKojo As Decimal, ByVal pShahoShokiboShinkokuKojo As Decimal, ByVal pShahoShokiboKyuyoKojo As Decimal, ByVal pKisetsuHiyatoiKbn As String, ByVal pNenchoHaiKojoKbn As String, ByVal pNenchoHaiKojoKbnResult As String, ByVal pShainInfoYobiFieldBit As Boolean, ByVal pShainInfoYobiFieldInt As Integer, ByVal pShainInfoYobiFieldDecimal As Decimal, ByVal pShainInfoYobiFieldChar As String, ByVal pShainInfoYobiFieldVachar As String, ByVal pShainInfoYobiFieldDatetime As Date, ByVal pSpecialKojoTaishoKbn As Boolean, ByVal pSpecialKojoGaku As Decimal, ByVal pSpecialKojoGakuKbn As Integer, ByVal pSpecialKojoZan As Decimal, ByVal pBirthdayInputKbn As Integer, ByVal pChushajoDai As String, ByVal pRowVersion As Byte()) As M_NkyShainInfoRow
            Dim rowM_NkyShainInfoRow As M_NkyShainInfoRow = CType(Me.NewRow(), M_NkyShainInfoRow)
            rowM_NkyShainInfoRow.ItemArray = New Object() {pShainCode, pLastUpdateUserID, pLastUpdateTime, pKanriID, pShikyuKbnID, pJimushoID, pNaibuID, pShortTimeWorkKbn, pShainNameFurigana, pShainName, pBirthday, pSeibetsu, pKounaiinKbn, pZipCode, pAddress1, pAddress2, pJigyoshoCode, pBukaCode, pStartYmd, pEndYmd, pShainMyNumberID, pNenchoRendoTaishoKbn, pShainStatus, pNyushaYmd, pTaishokuYmd, pKoyouKbnID, pYakushokuID, pShiharaiKbn, pZennenKanriID, pYuukyuFuyoKbn, pYuukyuKoushinTsuki, pYuukyuMinusKbn, pZenkaiYuukyuFuyoNissu, pYuukyuKasanNissu, pYuukyuFuyoGendoNissu, pYuukyuFuyoGendoNissuKei, pJikanYuukyuFuyoKbn, pJikanYuukyuFuyoNissu, pShainMyNumberKomonsakiID, pAddress1Furigana, pAddress2Furigana, pTel, pKyushokuStartYmd, pKyushokuEndYmd, pBiko, pHonShogaiKbn, pHonKafuKbn, pHonGakuseiKbn, pZeigakuhyoKbn, pTsukinhiKeisanKbn, pTsukinhi, pTsukinhiKoumokuKbn, pTsukinhiKoumokuID, pTsukinhiJyogen, pKotsuTsukinhi, pKotsuTsukinhiKoumokuKbn, pKotsuTsukinhiKoumokuID, pKotsuTsukinhiJyogen, pHendoTsukinhiInputKbn, pTsukinKyori, pTsukinKbnID, pYuukyuKoushinKaishiNen, pYuukyuFurikaeKbn, pYuukyuKurikoshiNissu, pYuukyuKijunDate1, pYuukyuKijunDate1Kbn, pYuukyuKijunDate2, pCloudKyuyoKbn, pTsudoiRiyoshaID, pNenchoCalcKbn, pNenchoCalcResultKbn, pZenshokuKaishaName, pZenshokuTaishokuYmd, pZenshokuSoshikyugaku, pZenshokuShakaiHokenryo, pZenshokuSanshutsuZeigaku, pShahoShinkokuKojo, pShahoShokiboShinkokuKojo, pShahoShokiboKyuyoKojo, pKisetsuHiyatoiKbn, pNenchoHaiKojoKbn, pNenchoHaiKojoKbnResult, pShainInfoYobiFieldBit, pShainInfoYobiFieldInt, pShainInfoYobiFieldDecimal, pShainInfoYobiFieldChar, pShainInfoYobiFieldVachar, pShainInfoYobiFieldDatetime, pSpecialKojoTaishoKbn, pSpecialKojoGaku, pSpecialKojoGakuKbn, pSpecialKojoZan, pBirthdayInputKbn, pChushajoDai, pRowVersion}
            Me.Rows.Add(rowM_NkyShainInfoRow)
            Return rowM_NkyShainInfoRow
        End Function

        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyShainInfoDataTable = CType(MyBase.Clone(), M_NkyShainInfoDataTable)
            cln.InitVars()
            Return cln
        End Function

        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyShainInfoDataTable()
        End Function

        Friend Sub InitVars()
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnShikyuKbnID = MyBase.Columns("ShikyuKbnID")
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnShortTimeWorkKbn = MyBase.Columns("ShortTimeWorkKbn")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnSeibetsu = MyBase.Columns("Seibetsu")
            Me.columnKounaiinKbn = MyBase.Columns("KounaiinKbn")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnJigyoshoCode = MyBase.Columns("JigyoshoCode")
            Me.columnBukaCode = MyBase.Columns("BukaCode")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShainMyNumberID = MyBase.Columns("ShainMyNumberID")
            Me.columnNenchoRendoTaishoKbn = MyBase.Columns("NenchoRendoTaishoKbn")
            Me.columnShainStatus = MyBase.Columns("ShainStatus")
            Me.columnNyushaYmd = MyBase.Columns("NyushaYmd")
            Me.columnTaishokuYmd = MyBase.Columns("TaishokuYmd")
            Me.columnKoyouKbnID = MyBase.Columns("KoyouKbnID")
            Me.columnYakushokuID = MyBase.Columns("YakushokuID")
            Me.columnShiharaiKbn = MyBase.Columns("ShiharaiKbn")
            Me.columnZennenKanriID = MyBase.Columns("ZennenKanriID")
            Me.columnYuukyuFuyoKbn = MyBase.Columns("YuukyuFuyoKbn")
            Me.columnYuukyuKoushinTsuki = MyBase.Columns("YuukyuKoushinTsuki")
            Me.columnYuukyuMinusKbn = MyBase.Columns("YuukyuMinusKbn")
            Me.columnZenkaiYuukyuFuyoNissu = MyBase.Columns("ZenkaiYuukyuFuyoNissu")
            Me.columnYuukyuKasanNissu = MyBase.Columns("YuukyuKasanNissu")
            Me.columnYuukyuFuyoGendoNissu = MyBase.Columns("YuukyuFuyoGendoNissu")
            Me.columnYuukyuFuyoGendoNissuKei = MyBase.Columns("YuukyuFuyoGendoNissuKei")
            Me.columnJikanYuukyuFuyoKbn = MyBase.Columns("JikanYuukyuFuyoKbn")
            Me.columnJikanYuukyuFuyoNissu = MyBase.Columns("JikanYuukyuFuyoNissu")
            Me.columnShainMyNumberKomonsakiID = MyBase.Columns("ShainMyNumberKomonsakiID")
            Me.columnAddress1Furigana = MyBase.Columns("Address1Furigana")
            Me.columnAddress2Furigana = MyBase.Columns("Address2Furigana")
            Me.columnTel = MyBase.Columns("Tel")
            Me.columnKyushokuStartYmd = MyBase.Columns("KyushokuStartYmd")
            Me.columnKyushokuEndYmd = MyBase.Columns("KyushokuEndYmd")
            Me.columnBiko = MyBase.Columns("Biko")
            Me.columnHonShogaiKbn = MyBase.Columns("HonShogaiKbn")
            Me.columnHonKafuKbn = MyBase.Columns("HonKafuKbn")
            Me.columnHonGakuseiKbn = MyBase.Columns("HonGakuseiKbn")
            Me.columnZeigakuhyoKbn = MyBase.Columns("ZeigakuhyoKbn")
            Me.columnTsukinhiKeisanKbn = MyBase.Columns("TsukinhiKeisanKbn")
            Me.columnTsukinhi = MyBase.Columns("Tsukinhi")
            Me.columnTsukinhiKoumokuKbn = MyBase.Columns("TsukinhiKoumokuKbn")
            Me.columnTsukinhiKoumokuID = MyBase.Columns("TsukinhiKoumokuID")
            Me.columnTsukinhiJyogen = MyBase.Columns("TsukinhiJyogen")
            Me.columnKotsuTsukinhi = MyBase.Columns("KotsuTsukinhi")
            Me.columnKotsuTsukinhiKoumokuKbn = MyBase.Columns("KotsuTsukinhiKoumokuKbn")
            Me.columnKotsuTsukinhiKoumokuID = MyBase.Columns("KotsuTsukinhiKoumokuID")
            Me.columnKotsuTsukinhiJyogen = MyBase.Columns("KotsuTsukinhiJyogen")
            Me.columnHendoTsukinhiInputKbn = MyBase.Columns("HendoTsukinhiInputKbn")
            Me.columnTsukinKyori = MyBase.Columns("TsukinKyori")
            Me.columnTsukinKbnID = MyBase.Columns("TsukinKbnID")
            Me.columnYuukyuKoushinKaishiNen = MyBase.Columns("YuukyuKoushinKaishiNen")
            Me.columnYuukyuFurikaeKbn = MyBase.Columns("YuukyuFurikaeKbn")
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
            Me.columnShainInfoYobiFieldBit = MyBase.Columns("ShainInfoYobiFieldBit")
            Me.columnShainInfoYobiFieldInt = MyBase.Columns("ShainInfoYobiFieldInt")
            Me.columnShainInfoYobiFieldDecimal = MyBase.Columns("ShainInfoYobiFieldDecimal")
            Me.columnShainInfoYobiFieldChar = MyBase.Columns("ShainInfoYobiFieldChar")
            Me.columnShainInfoYobiFieldVachar = MyBase.Columns("ShainInfoYobiFieldVachar")
            Me.columnShainInfoYobiFieldDatetime = MyBase.Columns("ShainInfoYobiFieldDatetime")
            Me.columnSpecialKojoTaishoKbn = MyBase.Columns("SpecialKojoTaishoKbn")
            Me.columnSpecialKojoGaku = MyBase.Columns("SpecialKojoGaku")
            Me.columnSpecialKojoGakuKbn = MyBase.Columns("SpecialKojoGakuKbn")
            Me.columnSpecialKojoZan = MyBase.Columns("SpecialKojoZan")
            Me.columnBirthdayInputKbn = MyBase.Columns("BirthdayInputKbn")
            Me.columnChushajoDai = MyBase.Columns("ChushajoDai")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
        End Sub

        Private Sub InitClass()
            Me.columnShainCode = New Global.System.Data.DataColumn("ShainCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainCode)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnShikyuKbnID = New Global.System.Data.DataColumn("ShikyuKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShikyuKbnID)
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnShortTimeWorkKbn = New Global.System.Data.DataColumn("ShortTimeWorkKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShortTimeWorkKbn)
            Me.columnShainNameFurigana = New Global.System.Data.DataColumn("ShainNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainNameFurigana)
            Me.columnShainName = New Global.System.Data.DataColumn("ShainName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainName)
            Me.columnBirthday = New Global.System.Data.DataColumn("Birthday", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBirthday)
            Me.columnSeibetsu = New Global.System.Data.DataColumn("Seibetsu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeibetsu)
            Me.columnKounaiinKbn = New Global.System.Data.DataColumn("KounaiinKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKounaiinKbn)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnAddress1 = New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1)
            Me.columnAddress2 = New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2)
            Me.columnJigyoshoCode = New Global.System.Data.DataColumn("JigyoshoCode", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJigyoshoCode)
            Me.columnBukaCode = New Global.System.Data.DataColumn("BukaCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBukaCode)
            Me.columnStartYmd = New Global.System.Data.DataColumn("StartYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartYmd)
            Me.columnEndYmd = New Global.System.Data.DataColumn("EndYmd", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndYmd)
            Me.columnShainMyNumberID = New Global.System.Data.DataColumn("ShainMyNumberID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainMyNumberID)
            Me.columnNenchoRendoTaishoKbn = New Global.System.Data.DataColumn("NenchoRendoTaishoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoRendoTaishoKbn)
            Me.columnShainStatus = New Global.System.Data.DataColumn("ShainStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainStatus)
            Me.columnNyushaYmd = New Global.System.Data.DataColumn("NyushaYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNyushaYmd)
            Me.columnTaishokuYmd = New Global.System.Data.DataColumn("TaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYmd)
            Me.columnKoyouKbnID = New Global.System.Data.DataColumn("KoyouKbnID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKoyouKbnID)
            Me.columnYakushokuID = New Global.System.Data.DataColumn("YakushokuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushokuID)
            Me.columnShiharaiKbn = New Global.System.Data.DataColumn("ShiharaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKbn)
            Me.columnZennenKanriID = New Global.System.Data.DataColumn("ZennenKanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZennenKanriID)
            Me.columnYuukyuFuyoKbn = New Global.System.Data.DataColumn("YuukyuFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoKbn)
            Me.columnYuukyuKoushinTsuki = New Global.System.Data.DataColumn("YuukyuKoushinTsuki", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKoushinTsuki)
            Me.columnYuukyuMinusKbn = New Global.System.Data.DataColumn("YuukyuMinusKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuMinusKbn)
            Me.columnZenkaiYuukyuFuyoNissu = New Global.System.Data.DataColumn("ZenkaiYuukyuFuyoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZenkaiYuukyuFuyoNissu)
            Me.columnYuukyuKasanNissu = New Global.System.Data.DataColumn("YuukyuKasanNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKasanNissu)
            Me.columnYuukyuFuyoGendoNissu = New Global.System.Data.DataColumn("YuukyuFuyoGendoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoGendoNissu)
            Me.columnYuukyuFuyoGendoNissuKei = New Global.System.Data.DataColumn("YuukyuFuyoGendoNissuKei", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFuyoGendoNissuKei)
            Me.columnJikanYuukyuFuyoKbn = New Global.System.Data.DataColumn("JikanYuukyuFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanYuukyuFuyoKbn)
            Me.columnJikanYuukyuFuyoNissu = New Global.System.Data.DataColumn("JikanYuukyuFuyoNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJikanYuukyuFuyoNissu)
            Me.columnShainMyNumberKomonsakiID = New Global.System.Data.DataColumn("ShainMyNumberKomonsakiID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShainMyNumberKomonsakiID)
            Me.columnAddress1Furigana = New Global.System.Data.DataColumn("Address1Furigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress1Furigana)
            Me.columnAddress2Furigana = New Global.System.Data.DataColumn("Address2Furigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress2Furigana)
            Me.columnTel = New Global.System.Data.DataColumn("Tel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTel)
            Me.columnKyushokuStartYmd = New Global.System.Data.DataColumn("KyushokuStartYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyushokuStartYmd)
            Me.columnKyushokuEndYmd = New Global.System.Data.DataColumn("KyushokuEndYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyushokuEndYmd)
            Me.columnBiko = New Global.System.Data.DataColumn("Biko", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBiko)
            Me.columnHonShogaiKbn = New Global.System.Data.DataColumn("HonShogaiKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonShogaiKbn)
            Me.columnHonKafuKbn = New Global.System.Data.DataColumn("HonKafuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonKafuKbn)
            Me.columnHonGakuseiKbn = New Global.System.Data.DataColumn("HonGakuseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHonGakuseiKbn)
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
            Me.columnYuukyuKoushinKaishiNen = New Global.System.Data.DataColumn("YuukyuKoushinKaishiNen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKoushinKaishiNen)
            Me.columnYuukyuFurikaeKbn = New Global.System.Data.DataColumn("YuukyuFurikaeKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuFurikaeKbn)
            Me.columnYuukyuKurikoshiNissu = New Global.System.Data.DataColumn("YuukyuKurikoshiNissu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYuukyuKurikoshiNissu)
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
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
        End Sub

        Public Function NewM_NkyShainInfoRow() As M_NkyShainInfoRow
            Return CType(Me.NewRow(), M_NkyShainInfoRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyShainInfoRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyShainInfoRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent M_NkyShainInfoRowChanged(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent M_NkyShainInfoRowChanging(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent M_NkyShainInfoRowDeleted(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent M_NkyShainInfoRowDeleting(Me, New M_NkyShainInfoRowChangeEvent(CType(e.Row, M_NkyShainInfoRow), e.Action))
        End Sub

        Public Sub RemoveM_NkyShainInfoRow(ByVal row As M_NkyShainInfoRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoRow
        Inherits Global.System.Data.DataRow

        Private tableM_NkyShainInfo As M_NkyShainInfoDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableM_NkyShainInfo = CType(Me.Table, M_NkyShainInfoDataTable)
        End Sub

        Public Property NShainCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainCodeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn) = value
            End Set
        End Property

        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainCodeColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KanriIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KanriIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn) = value
            End Set
        End Property

        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn) = value
            End Set
        End Property

        Public Property ShikyuKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JimushoIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JimushoIDColumn) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.JimushoIDColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.JimushoIDColumn) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NaibuIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NaibuIDColumn) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.NaibuIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.NaibuIDColumn) = value
            End Set
        End Property

        Public Property NShortTimeWorkKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn) = value
            End Set
        End Property

        Public Property ShortTimeWorkKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn) = value
            End Set
        End Property

        Public Property NShainNameFurigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn) = value
            End Set
        End Property

        Public Property ShainNameFurigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn) = value
            End Set
        End Property

        Public Property NShainName() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainNameColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainNameColumn) = value
            End Set
        End Property

        Public Property ShainName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainNameColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainNameColumn) = value
            End Set
        End Property

        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BirthdayColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BirthdayColumn) = value
            End Set
        End Property

        Public Property Birthday() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.BirthdayColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'Birthday' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.BirthdayColumn) = value
            End Set
        End Property

        Public Property NSeibetsu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SeibetsuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SeibetsuColumn) = value
            End Set
        End Property

        Public Property Seibetsu() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.SeibetsuColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.SeibetsuColumn) = value
            End Set
        End Property

        Public Property NKounaiinKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn) = value
            End Set
        End Property

        Public Property KounaiinKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn) = value
            End Set
        End Property

        Public Property NZipCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZipCodeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZipCodeColumn) = value
            End Set
        End Property

        Public Property ZipCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZipCodeColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZipCodeColumn) = value
            End Set
        End Property

        Public Property NAddress1() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address1Column)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address1Column) = value
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address1Column))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address1Column) = value
            End Set
        End Property

        Public Property NAddress2() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address2Column)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address2Column) = value
            End Set
        End Property

        Public Property Address2() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address2Column))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address2Column) = value
            End Set
        End Property

        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn) = value
            End Set
        End Property

        Public Property JigyoshoCode() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn) = value
            End Set
        End Property

        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BukaCodeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn) = value
            End Set
        End Property

        Public Property BukaCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BukaCodeColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.StartYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.StartYmdColumn) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.StartYmdColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.StartYmdColumn) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.EndYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.EndYmdColumn) = value
            End Set
        End Property

        Public Property EndYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.EndYmdColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.EndYmdColumn) = value
            End Set
        End Property

        Public Property NShainMyNumberID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn) = value
            End Set
        End Property

        Public Property ShainMyNumberID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn) = value
            End Set
        End Property

        Public Property NNenchoRendoTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn) = value
            End Set
        End Property

        Public Property NenchoRendoTaishoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn) = value
            End Set
        End Property

        Public Property NShainStatus() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainStatusColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn) = value
            End Set
        End Property

        Public Property ShainStatus() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainStatusColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn) = value
            End Set
        End Property

        Public Property NNyushaYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NyushaYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn) = value
            End Set
        End Property

        Public Property NyushaYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.NyushaYmdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NyushaYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn) = value
            End Set
        End Property

        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn) = value
            End Set
        End Property

        Public Property TaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn) = value
            End Set
        End Property

        Public Property NYakushokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YakushokuIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YakushokuIDColumn) = value
            End Set
        End Property

        Public Property YakushokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YakushokuIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YakushokuIDColumn) = value
            End Set
        End Property

        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn) = value
            End Set
        End Property

        Public Property ShiharaiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn) = value
            End Set
        End Property

        Public Property NZennenKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn) = value
            End Set
        End Property

        Public Property ZennenKanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn) = value
            End Set
        End Property

        Public Property NYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn) = value
            End Set
        End Property

        Public Property YuukyuFuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn) = value
            End Set
        End Property

        Public Property NYuukyuKoushinTsuki() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn) = value
            End Set
        End Property

        Public Property YuukyuKoushinTsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn) = value
            End Set
        End Property

        Public Property NYuukyuMinusKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn) = value
            End Set
        End Property

        Public Property YuukyuMinusKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn) = value
            End Set
        End Property

        Public Property NZenkaiYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn) = value
            End Set
        End Property

        Public Property ZenkaiYuukyuFuyoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn) = value
            End Set
        End Property

        Public Property NYuukyuKasanNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn) = value
            End Set
        End Property

        Public Property YuukyuKasanNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn) = value
            End Set
        End Property

        Public Property NYuukyuFuyoGendoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn) = value
            End Set
        End Property

        Public Property YuukyuFuyoGendoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn) = value
            End Set
        End Property

        Public Property NYuukyuFuyoGendoNissuKei() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn) = value
            End Set
        End Property

        Public Property YuukyuFuyoGendoNissuKei() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn) = value
            End Set
        End Property

        Public Property NJikanYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn) = value
            End Set
        End Property

        Public Property JikanYuukyuFuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn) = value
            End Set
        End Property

        Public Property NJikanYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn) = value
            End Set
        End Property

        Public Property JikanYuukyuFuyoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn) = value
            End Set
        End Property

        Public Property NShainMyNumberKomonsakiID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn) = value
            End Set
        End Property

        Public Property ShainMyNumberKomonsakiID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn) = value
            End Set
        End Property

        Public Property NAddress1Furigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn) = value
            End Set
        End Property

        Public Property Address1Furigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn) = value
            End Set
        End Property

        Public Property NAddress2Furigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn) = value
            End Set
        End Property

        Public Property Address2Furigana() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn) = value
            End Set
        End Property

        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TelColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TelColumn) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TelColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TelColumn) = value
            End Set
        End Property

        Public Property NKyushokuStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn) = value
            End Set
        End Property

        Public Property KyushokuStartYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuStartYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn) = value
            End Set
        End Property

        Public Property NKyushokuEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn) = value
            End Set
        End Property

        Public Property KyushokuEndYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuEndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn) = value
            End Set
        End Property

        Public Property NBiko() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BikoColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BikoColumn) = value
            End Set
        End Property

        Public Property Biko() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BikoColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BikoColumn) = value
            End Set
        End Property

        Public Property NHonShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn) = value
            End Set
        End Property

        Public Property HonShogaiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn) = value
            End Set
        End Property

        Public Property NHonKafuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn) = value
            End Set
        End Property

        Public Property HonKafuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn) = value
            End Set
        End Property

        Public Property NHonGakuseiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn) = value
            End Set
        End Property

        Public Property HonGakuseiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn) = value
            End Set
        End Property

        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn) = value
            End Set
        End Property

        Public Property ZeigakuhyoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn) = value
            End Set
        End Property

        Public Property NTsukinhiKeisanKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn) = value
            End Set
        End Property

        Public Property TsukinhiKeisanKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn) = value
            End Set
        End Property

        Public Property NTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn) = value
            End Set
        End Property

        Public Property Tsukinhi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn) = value
            End Set
        End Property

        Public Property NTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn) = value
            End Set
        End Property

        Public Property TsukinhiKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn) = value
            End Set
        End Property

        Public Property NTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn) = value
            End Set
        End Property

        Public Property TsukinhiKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn) = value
            End Set
        End Property

        Public Property NTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn) = value
            End Set
        End Property

        Public Property TsukinhiJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn) = value
            End Set
        End Property

        Public Property NKotsuTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn) = value
            End Set
        End Property

        Public Property KotsuTsukinhi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn) = value
            End Set
        End Property

        Public Property KotsuTsukinhiKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn) = value
            End Set
        End Property

        Public Property KotsuTsukinhiKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn) = value
            End Set
        End Property

        Public Property KotsuTsukinhiJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn) = value
            End Set
        End Property

        Public Property NHendoTsukinhiInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn) = value
            End Set
        End Property

        Public Property HendoTsukinhiInputKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn) = value
            End Set
        End Property

        Public Property NTsukinKyori() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn) = value
            End Set
        End Property

        Public Property TsukinKyori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn) = value
            End Set
        End Property

        Public Property NTsukinKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn) = value
            End Set
        End Property

        Public Property TsukinKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn) = value
            End Set
        End Property

        Public Property NYuukyuKoushinKaishiNen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn) = value
            End Set
        End Property

        Public Property YuukyuKoushinKaishiNen() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn) = value
            End Set
        End Property

        Public Property NYuukyuFurikaeKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn) = value
            End Set
        End Property

        Public Property YuukyuFurikaeKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn) = value
            End Set
        End Property

        Public Property NYuukyuKurikoshiNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn) = value
            End Set
        End Property

        Public Property YuukyuKurikoshiNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate1() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column) = value
            End Set
        End Property

        Public Property YuukyuKijunDate1() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate1' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate1Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn) = value
            End Set
        End Property

        Public Property YuukyuKijunDate1Kbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate2() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column) = value
            End Set
        End Property

        Public Property YuukyuKijunDate2() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column) = value
            End Set
        End Property

        Public Property NCloudKyuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn) = value
            End Set
        End Property

        Public Property CloudKyuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn) = value
            End Set
        End Property

        Public Property NTsudoiRiyoshaID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn) = value
            End Set
        End Property

        Public Property TsudoiRiyoshaID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn) = value
            End Set
        End Property

        Public Property NNenchoCalcKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn) = value
            End Set
        End Property

        Public Property NenchoCalcKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn) = value
            End Set
        End Property

        Public Property NNenchoCalcResultKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn) = value
            End Set
        End Property

        Public Property NenchoCalcResultKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn) = value
            End Set
        End Property

        Public Property NZenshokuKaishaName() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn) = value
            End Set
        End Property

        Public Property ZenshokuKaishaName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn) = value
            End Set
        End Property

        Public Property NZenshokuTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn) = value
            End Set
        End Property

        Public Property ZenshokuTaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuTaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn) = value
            End Set
        End Property

        Public Property NZenshokuSoshikyugaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn) = value
            End Set
        End Property

        Public Property ZenshokuSoshikyugaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn) = value
            End Set
        End Property

        Public Property NZenshokuShakaiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn) = value
            End Set
        End Property

        Public Property ZenshokuShakaiHokenryo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn) = value
            End Set
        End Property

        Public Property NZenshokuSanshutsuZeigaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn) = value
            End Set
        End Property

        Public Property ZenshokuSanshutsuZeigaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn) = value
            End Set
        End Property

        Public Property NShahoShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn) = value
            End Set
        End Property

        Public Property ShahoShinkokuKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn) = value
            End Set
        End Property

        Public Property NShahoShokiboShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn) = value
            End Set
        End Property

        Public Property ShahoShokiboShinkokuKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn) = value
            End Set
        End Property

        Public Property NShahoShokiboKyuyoKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn) = value
            End Set
        End Property

        Public Property ShahoShokiboKyuyoKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn) = value
            End Set
        End Property

        Public Property NKisetsuHiyatoiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn) = value
            End Set
        End Property

        Public Property KisetsuHiyatoiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn) = value
            End Set
        End Property

        Public Property NNenchoHaiKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn) = value
            End Set
        End Property

        Public Property NenchoHaiKojoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn) = value
            End Set
        End Property

        Public Property NNenchoHaiKojoKbnResult() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn) = value
            End Set
        End Property

        Public Property NenchoHaiKojoKbnResult() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldBit() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldBit() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldInt() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldInt() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldDecimal() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldChar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldChar() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldVachar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldVachar() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldDatetime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldDatetime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn) = value
            End Set
        End Property

        Public Property NSpecialKojoTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn) = value
            End Set
        End Property

        Public Property SpecialKojoTaishoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn) = value
            End Set
        End Property

        Public Property NSpecialKojoGaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn) = value
            End Set
        End Property

        Public Property SpecialKojoGaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn) = value
            End Set
        End Property

        Public Property NSpecialKojoGakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn) = value
            End Set
        End Property

        Public Property SpecialKojoGakuKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn) = value
            End Set
        End Property

        Public Property NSpecialKojoZan() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn) = value
            End Set
        End Property

        Public Property SpecialKojoZan() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn) = value
            End Set
        End Property

        Public Property NBirthdayInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn) = value
            End Set
        End Property

        Public Property BirthdayInputKbn() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn) = value
            End Set
        End Property

        Public Property NChushajoDai() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn) = value
            End Set
        End Property

        Public Property ChushajoDai() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn) = value
            End Set
        End Property

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.RowVersionColumn)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.RowVersionColumn) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.RowVersionColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainInfo.RowVersionColumn) = value
            End Set
        End Property

        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainCodeColumn)
        End Function

        Public Sub SetShainCodeNull()
            Me(Me.tableM_NkyShainInfo.ShainCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.LastUpdateTimeColumn)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KanriIDColumn)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainInfo.KanriIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn)
        End Function

        Public Sub SetShikyuKbnIDNull()
            Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JimushoIDColumn)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainInfo.JimushoIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NaibuIDColumn)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainInfo.NaibuIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShortTimeWorkKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn)
        End Function

        Public Sub SetShortTimeWorkKbnNull()
            Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn)
        End Function

        Public Sub SetShainNameFuriganaNull()
            Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainNameColumn)
        End Function

        Public Sub SetShainNameNull()
            Me(Me.tableM_NkyShainInfo.ShainNameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BirthdayColumn)
        End Function

        Public Sub SetBirthdayNull()
            Me(Me.tableM_NkyShainInfo.BirthdayColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSeibetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SeibetsuColumn)
        End Function

        Public Sub SetSeibetsuNull()
            Me(Me.tableM_NkyShainInfo.SeibetsuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounaiinKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KounaiinKbnColumn)
        End Function

        Public Sub SetKounaiinKbnNull()
            Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZipCodeColumn)
        End Function

        Public Sub SetZipCodeNull()
            Me(Me.tableM_NkyShainInfo.ZipCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address1Column)
        End Function

        Public Sub SetAddress1Null()
            Me(Me.tableM_NkyShainInfo.Address1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address2Column)
        End Function

        Public Sub SetAddress2Null()
            Me(Me.tableM_NkyShainInfo.Address2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JigyoshoCodeColumn)
        End Function

        Public Sub SetJigyoshoCodeNull()
            Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBukaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BukaCodeColumn)
        End Function

        Public Sub SetBukaCodeNull()
            Me(Me.tableM_NkyShainInfo.BukaCodeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.StartYmdColumn)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainInfo.StartYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.EndYmdColumn)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainInfo.EndYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn)
        End Function

        Public Sub SetShainMyNumberIDNull()
            Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoRendoTaishoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn)
        End Function

        Public Sub SetNenchoRendoTaishoKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainStatusNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainStatusColumn)
        End Function

        Public Sub SetShainStatusNull()
            Me(Me.tableM_NkyShainInfo.ShainStatusColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNyushaYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NyushaYmdColumn)
        End Function

        Public Sub SetNyushaYmdNull()
            Me(Me.tableM_NkyShainInfo.NyushaYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TaishokuYmdColumn)
        End Function

        Public Sub SetTaishokuYmdNull()
            Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KoyouKbnIDColumn)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYakushokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YakushokuIDColumn)
        End Function

        Public Sub SetYakushokuIDNull()
            Me(Me.tableM_NkyShainInfo.YakushokuIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShiharaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShiharaiKbnColumn)
        End Function

        Public Sub SetShiharaiKbnNull()
            Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZennenKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZennenKanriIDColumn)
        End Function

        Public Sub SetZennenKanriIDNull()
            Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn)
        End Function

        Public Sub SetYuukyuFuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn)
        End Function

        Public Sub SetYuukyuKoushinTsukiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuMinusKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn)
        End Function

        Public Sub SetYuukyuMinusKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenkaiYuukyuFuyoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn)
        End Function

        Public Sub SetZenkaiYuukyuFuyoNissuNull()
            Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKasanNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn)
        End Function

        Public Sub SetYuukyuKasanNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuKeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuKeiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn)
        End Function

        Public Sub SetJikanYuukyuFuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn)
        End Function

        Public Sub SetJikanYuukyuFuyoNissuNull()
            Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainMyNumberKomonsakiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn)
        End Function

        Public Sub SetShainMyNumberKomonsakiIDNull()
            Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1FuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address1FuriganaColumn)
        End Function

        Public Sub SetAddress1FuriganaNull()
            Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2FuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address2FuriganaColumn)
        End Function

        Public Sub SetAddress2FuriganaNull()
            Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TelColumn)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_NkyShainInfo.TelColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyushokuStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn)
        End Function

        Public Sub SetKyushokuStartYmdNull()
            Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKyushokuEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn)
        End Function

        Public Sub SetKyushokuEndYmdNull()
            Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBikoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BikoColumn)
        End Function

        Public Sub SetBikoNull()
            Me(Me.tableM_NkyShainInfo.BikoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonShogaiKbnColumn)
        End Function

        Public Sub SetHonShogaiKbnNull()
            Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonKafuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonKafuKbnColumn)
        End Function

        Public Sub SetHonKafuKbnNull()
            Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonGakuseiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn)
        End Function

        Public Sub SetHonGakuseiKbnNull()
            Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeigakuhyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn)
        End Function

        Public Sub SetZeigakuhyoKbnNull()
            Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKeisanKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn)
        End Function

        Public Sub SetTsukinhiKeisanKbnNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiColumn)
        End Function

        Public Sub SetTsukinhiNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn)
        End Function

        Public Sub SetTsukinhiKoumokuKbnNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn)
        End Function

        Public Sub SetTsukinhiKoumokuIDNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn)
        End Function

        Public Sub SetTsukinhiJyogenNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn)
        End Function

        Public Sub SetKotsuTsukinhiNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn)
        End Function

        Public Sub SetKotsuTsukinhiKoumokuKbnNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiKoumokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn)
        End Function

        Public Sub SetKotsuTsukinhiKoumokuIDNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKotsuTsukinhiJyogenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn)
        End Function

        Public Sub SetKotsuTsukinhiJyogenNull()
            Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHendoTsukinhiInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn)
        End Function

        Public Sub SetHendoTsukinhiInputKbnNull()
            Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinKyoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinKyoriColumn)
        End Function

        Public Sub SetTsukinKyoriNull()
            Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinKbnIDColumn)
        End Function

        Public Sub SetTsukinKbnIDNull()
            Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinKaishiNenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn)
        End Function

        Public Sub SetYuukyuKoushinKaishiNenNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFurikaeKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn)
        End Function

        Public Sub SetYuukyuFurikaeKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKurikoshiNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn)
        End Function

        Public Sub SetYuukyuKurikoshiNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDate1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column)
        End Function

        Public Sub SetYuukyuKijunDate1Null()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDate1KbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn)
        End Function

        Public Sub SetYuukyuKijunDate1KbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKijunDate2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column)
        End Function

        Public Sub SetYuukyuKijunDate2Null()
            Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCloudKyuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn)
        End Function

        Public Sub SetCloudKyuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsudoiRiyoshaIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn)
        End Function

        Public Sub SetTsudoiRiyoshaIDNull()
            Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoCalcKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn)
        End Function

        Public Sub SetNenchoCalcKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoCalcResultKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn)
        End Function

        Public Sub SetNenchoCalcResultKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuKaishaNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn)
        End Function

        Public Sub SetZenshokuKaishaNameNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn)
        End Function

        Public Sub SetZenshokuTaishokuYmdNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuSoshikyugakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn)
        End Function

        Public Sub SetZenshokuSoshikyugakuNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuShakaiHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn)
        End Function

        Public Sub SetZenshokuShakaiHokenryoNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuSanshutsuZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn)
        End Function

        Public Sub SetZenshokuSanshutsuZeigakuNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShinkokuKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn)
        End Function

        Public Sub SetShahoShinkokuKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShokiboShinkokuKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn)
        End Function

        Public Sub SetShahoShokiboShinkokuKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShokiboKyuyoKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn)
        End Function

        Public Sub SetShahoShokiboKyuyoKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisetsuHiyatoiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn)
        End Function

        Public Sub SetKisetsuHiyatoiKbnNull()
            Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoHaiKojoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn)
        End Function

        Public Sub SetNenchoHaiKojoKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoHaiKojoKbnResultNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn)
        End Function

        Public Sub SetNenchoHaiKojoKbnResultNull()
            Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldBitNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn)
        End Function

        Public Sub SetShainInfoYobiFieldBitNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldIntNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn)
        End Function

        Public Sub SetShainInfoYobiFieldIntNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldDecimalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn)
        End Function

        Public Sub SetShainInfoYobiFieldDecimalNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldCharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn)
        End Function

        Public Sub SetShainInfoYobiFieldCharNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldVacharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn)
        End Function

        Public Sub SetShainInfoYobiFieldVacharNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldDatetimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn)
        End Function

        Public Sub SetShainInfoYobiFieldDatetimeNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoTaishoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn)
        End Function

        Public Sub SetSpecialKojoTaishoKbnNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoGakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn)
        End Function

        Public Sub SetSpecialKojoGakuNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoGakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn)
        End Function

        Public Sub SetSpecialKojoGakuKbnNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoZanNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoZanColumn)
        End Function

        Public Sub SetSpecialKojoZanNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBirthdayInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn)
        End Function

        Public Sub SetBirthdayInputKbnNull()
            Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChushajoDaiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ChushajoDaiColumn)
        End Function

        Public Sub SetChushajoDaiNull()
            Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.RowVersionColumn)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainInfo.RowVersionColumn) = Global.System.Convert.DBNull
        End Sub

    End Class

    Partial Public Class M_NkyShainInfoRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As M_NkyShainInfoRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As M_NkyShainInfoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As M_NkyShainInfoRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property

    End Class

End Class

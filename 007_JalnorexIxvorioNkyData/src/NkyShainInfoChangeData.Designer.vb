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
                Return Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateUserID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateUserID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NLastUpdateTime() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property LastUpdateTime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'LastUpdateTime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShikyuKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShikyuKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJimushoID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property JimushoID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNaibuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NaibuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShortTimeWorkKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShortTimeWorkKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName) = value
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

        Public Property NBirthday() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName) = value
            End Set
        End Property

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

        Public Property NKounaiinKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KounaiinKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName) = value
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

        Public Property NJigyoshoCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property JigyoshoCode() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBukaCode() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property BukaCode() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property StartYmd() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName) = value
            End Set
        End Property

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

        Public Property ShainMyNumberID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNenchoRendoTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenchoRendoTaishoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainStatus() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainStatus() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNyushaYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NyushaYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'NyushaYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.NyushaYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property TaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'TaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.TaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKoyouKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KoyouKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName) = value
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

        Public Property NShiharaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShiharaiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZennenKanriID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZennenKanriID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuFuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKoushinTsuki() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKoushinTsuki() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuMinusKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuMinusKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenkaiYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenkaiYuukyuFuyoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKasanNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKasanNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuFuyoGendoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuFuyoGendoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuFuyoGendoNissuKei() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuFuyoGendoNissuKei() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJikanYuukyuFuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property JikanYuukyuFuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NJikanYuukyuFuyoNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property JikanYuukyuFuyoNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainMyNumberKomonsakiID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName) = value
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

        Public Property NAddress1Furigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName) = value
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

        Public Property NAddress2Furigana() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName) = value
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

        Public Property NTel() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tel() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyushokuStartYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyushokuStartYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuStartYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuStartYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKyushokuEndYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property KyushokuEndYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'KyushokuEndYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.KyushokuEndYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NBiko() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName) = value
            End Set
        End Property

        Public Property Biko() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHonShogaiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HonShogaiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHonKafuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HonKafuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHonGakuseiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HonGakuseiKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZeigakuhyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZeigakuhyoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinhiKeisanKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinhiKeisanKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName) = value
            End Set
        End Property

        Public Property Tsukinhi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinhiKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinhiKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinhiJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.TsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKotsuTsukinhi() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName) = value
            End Set
        End Property

        Public Property KotsuTsukinhi() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiKoumokuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KotsuTsukinhiKoumokuKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiKoumokuID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property KotsuTsukinhiKoumokuID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKotsuTsukinhiJyogen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property KotsuTsukinhiJyogen() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.KotsuTsukinhiJyogenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NHendoTsukinhiInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property HendoTsukinhiInputKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinKyori() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinKyori() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsukinKbnID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsukinKbnID() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKoushinKaishiNen() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKoushinKaishiNen() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuFurikaeKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuFurikaeKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKurikoshiNissu() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKurikoshiNissu() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate1() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKijunDate1() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate1' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1Column.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate1Kbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKijunDate1Kbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate1KbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NYuukyuKijunDate2() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName) = value
            End Set
        End Property

        Public Property YuukyuKijunDate2() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'YuukyuKijunDate2' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.YuukyuKijunDate2Column.ColumnName) = value
            End Set
        End Property

        Public Property NCloudKyuyoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property CloudKyuyoKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NTsudoiRiyoshaID() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property TsudoiRiyoshaID() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNenchoCalcKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenchoCalcKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNenchoCalcResultKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenchoCalcResultKbn() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenshokuKaishaName() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenshokuKaishaName() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenshokuTaishokuYmd() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenshokuTaishokuYmd() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ZenshokuTaishokuYmd' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenshokuSoshikyugaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenshokuSoshikyugaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenshokuShakaiHokenryo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenshokuShakaiHokenryo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NZenshokuSanshutsuZeigaku() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property ZenshokuSanshutsuZeigaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoShinkokuKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoShokiboShinkokuKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoShokiboShinkokuKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShahoShokiboKyuyoKojo() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShahoShokiboKyuyoKojo() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName) = value
            End Set
        End Property

        Public Property NKisetsuHiyatoiKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property KisetsuHiyatoiKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNenchoHaiKojoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenchoHaiKojoKbn() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName) = value
            End Set
        End Property

        Public Property NNenchoHaiKojoKbnResult() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName) = value
            End Set
        End Property

        Public Property NenchoHaiKojoKbnResult() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldBit() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldBit() As Boolean
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName))
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldInt() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldInt() As Integer
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName))
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldDecimal() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldDecimal() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldChar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldChar() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldVachar() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldVachar() As String
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName))
            End Get
            Set(ByVal value As String)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName) = value
            End Set
        End Property

        Public Property NShainInfoYobiFieldDatetime() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property ShainInfoYobiFieldDatetime() As Date
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'ShainInfoYobiFieldDatetime' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSpecialKojoTaishoKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName) = value
            End Set
        End Property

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

        Public Property SpecialKojoGaku() As Decimal
            Get
                Return Global.Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName))
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName) = value
            End Set
        End Property

        Public Property NSpecialKojoGakuKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName) = value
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

        Public Property NBirthdayInputKbn() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName) = value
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

        Public Property NRowVersion() As Object
            Get
                Return Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName)
            End Get
            Set(ByVal value As Object)
                Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Property RowVersion() As Byte()
            Get
                Try
                    Return CType(Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'M_NkyShainInfo' にある列 'RowVersion' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Byte())
                Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName) = value
            End Set
        End Property

        Public Function IsShainCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName)
        End Function

        Public Sub SetShainCodeNull()
            Me(Me.tableM_NkyShainInfo.ShainCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateUserIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateUserIDNull()
            Me(Me.tableM_NkyShainInfo.LastUpdateUserIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName)
        End Function

        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableM_NkyShainInfo.LastUpdateTimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName)
        End Function

        Public Sub SetKanriIDNull()
            Me(Me.tableM_NkyShainInfo.KanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShikyuKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName)
        End Function

        Public Sub SetShikyuKbnIDNull()
            Me(Me.tableM_NkyShainInfo.ShikyuKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJimushoIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName)
        End Function

        Public Sub SetJimushoIDNull()
            Me(Me.tableM_NkyShainInfo.JimushoIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNaibuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName)
        End Function

        Public Sub SetNaibuIDNull()
            Me(Me.tableM_NkyShainInfo.NaibuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShortTimeWorkKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName)
        End Function

        Public Sub SetShortTimeWorkKbnNull()
            Me(Me.tableM_NkyShainInfo.ShortTimeWorkKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainNameFuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName)
        End Function

        Public Sub SetShainNameFuriganaNull()
            Me(Me.tableM_NkyShainInfo.ShainNameFuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName)
        End Function

        Public Sub SetShainNameNull()
            Me(Me.tableM_NkyShainInfo.ShainNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBirthdayNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName)
        End Function

        Public Sub SetBirthdayNull()
            Me(Me.tableM_NkyShainInfo.BirthdayColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSeibetsuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName)
        End Function

        Public Sub SetSeibetsuNull()
            Me(Me.tableM_NkyShainInfo.SeibetsuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKounaiinKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName)
        End Function

        Public Sub SetKounaiinKbnNull()
            Me(Me.tableM_NkyShainInfo.KounaiinKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZipCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName)
        End Function

        Public Sub SetZipCodeNull()
            Me(Me.tableM_NkyShainInfo.ZipCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address1Column.ColumnName)
        End Function

        Public Sub SetAddress1Null()
            Me(Me.tableM_NkyShainInfo.Address1Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2Null() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address2Column.ColumnName)
        End Function

        Public Sub SetAddress2Null()
            Me(Me.tableM_NkyShainInfo.Address2Column.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJigyoshoCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName)
        End Function

        Public Sub SetJigyoshoCodeNull()
            Me(Me.tableM_NkyShainInfo.JigyoshoCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBukaCodeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName)
        End Function

        Public Sub SetBukaCodeNull()
            Me(Me.tableM_NkyShainInfo.BukaCodeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsStartYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName)
        End Function

        Public Sub SetStartYmdNull()
            Me(Me.tableM_NkyShainInfo.StartYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsEndYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName)
        End Function

        Public Sub SetEndYmdNull()
            Me(Me.tableM_NkyShainInfo.EndYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainMyNumberIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName)
        End Function

        Public Sub SetShainMyNumberIDNull()
            Me(Me.tableM_NkyShainInfo.ShainMyNumberIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoRendoTaishoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName)
        End Function

        Public Sub SetNenchoRendoTaishoKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoRendoTaishoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainStatusNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName)
        End Function

        Public Sub SetShainStatusNull()
            Me(Me.tableM_NkyShainInfo.ShainStatusColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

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

        Public Function IsKoyouKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName)
        End Function

        Public Sub SetKoyouKbnIDNull()
            Me(Me.tableM_NkyShainInfo.KoyouKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYakushokuIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName)
        End Function

        Public Sub SetYakushokuIDNull()
            Me(Me.tableM_NkyShainInfo.YakushokuIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShiharaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName)
        End Function

        Public Sub SetShiharaiKbnNull()
            Me(Me.tableM_NkyShainInfo.ShiharaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZennenKanriIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName)
        End Function

        Public Sub SetZennenKanriIDNull()
            Me(Me.tableM_NkyShainInfo.ZennenKanriIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinTsukiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKoushinTsukiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKoushinTsukiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuMinusKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName)
        End Function

        Public Sub SetYuukyuMinusKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuMinusKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenkaiYuukyuFuyoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName)
        End Function

        Public Sub SetZenkaiYuukyuFuyoNissuNull()
            Me(Me.tableM_NkyShainInfo.ZenkaiYuukyuFuyoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKasanNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKasanNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKasanNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFuyoGendoNissuKeiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFuyoGendoNissuKeiNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFuyoGendoNissuKeiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName)
        End Function

        Public Sub SetJikanYuukyuFuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsJikanYuukyuFuyoNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName)
        End Function

        Public Sub SetJikanYuukyuFuyoNissuNull()
            Me(Me.tableM_NkyShainInfo.JikanYuukyuFuyoNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainMyNumberKomonsakiIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName)
        End Function

        Public Sub SetShainMyNumberKomonsakiIDNull()
            Me(Me.tableM_NkyShainInfo.ShainMyNumberKomonsakiIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress1FuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName)
        End Function

        Public Sub SetAddress1FuriganaNull()
            Me(Me.tableM_NkyShainInfo.Address1FuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsAddress2FuriganaNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName)
        End Function

        Public Sub SetAddress2FuriganaNull()
            Me(Me.tableM_NkyShainInfo.Address2FuriganaColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTelNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TelColumn.ColumnName)
        End Function

        Public Sub SetTelNull()
            Me(Me.tableM_NkyShainInfo.TelColumn.ColumnName) = Global.System.Convert.DBNull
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

        Public Function IsBikoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BikoColumn.ColumnName)
        End Function

        Public Sub SetBikoNull()
            Me(Me.tableM_NkyShainInfo.BikoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonShogaiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName)
        End Function

        Public Sub SetHonShogaiKbnNull()
            Me(Me.tableM_NkyShainInfo.HonShogaiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonKafuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName)
        End Function

        Public Sub SetHonKafuKbnNull()
            Me(Me.tableM_NkyShainInfo.HonKafuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHonGakuseiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName)
        End Function

        Public Sub SetHonGakuseiKbnNull()
            Me(Me.tableM_NkyShainInfo.HonGakuseiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZeigakuhyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName)
        End Function

        Public Sub SetZeigakuhyoKbnNull()
            Me(Me.tableM_NkyShainInfo.ZeigakuhyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinhiKeisanKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName)
        End Function

        Public Sub SetTsukinhiKeisanKbnNull()
            Me(Me.tableM_NkyShainInfo.TsukinhiKeisanKbnColumn.ColumnName) = Global.System.Convert.DBNull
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

        Public Function IsKotsuTsukinhiKoumokuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KotsuTsukinhiKoumokuKbnColumn.ColumnName)
        End Function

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

        Public Function IsHendoTsukinhiInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName)
        End Function

        Public Sub SetHendoTsukinhiInputKbnNull()
            Me(Me.tableM_NkyShainInfo.HendoTsukinhiInputKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinKyoriNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName)
        End Function

        Public Sub SetTsukinKyoriNull()
            Me(Me.tableM_NkyShainInfo.TsukinKyoriColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsukinKbnIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName)
        End Function

        Public Sub SetTsukinKbnIDNull()
            Me(Me.tableM_NkyShainInfo.TsukinKbnIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKoushinKaishiNenNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKoushinKaishiNenNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKoushinKaishiNenColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuFurikaeKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName)
        End Function

        Public Sub SetYuukyuFurikaeKbnNull()
            Me(Me.tableM_NkyShainInfo.YuukyuFurikaeKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsYuukyuKurikoshiNissuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName)
        End Function

        Public Sub SetYuukyuKurikoshiNissuNull()
            Me(Me.tableM_NkyShainInfo.YuukyuKurikoshiNissuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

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

        Public Function IsCloudKyuyoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName)
        End Function

        Public Sub SetCloudKyuyoKbnNull()
            Me(Me.tableM_NkyShainInfo.CloudKyuyoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsTsudoiRiyoshaIDNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName)
        End Function

        Public Sub SetTsudoiRiyoshaIDNull()
            Me(Me.tableM_NkyShainInfo.TsudoiRiyoshaIDColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoCalcKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName)
        End Function

        Public Sub SetNenchoCalcKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoCalcKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoCalcResultKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName)
        End Function

        Public Sub SetNenchoCalcResultKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoCalcResultKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuKaishaNameNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName)
        End Function

        Public Sub SetZenshokuKaishaNameNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuKaishaNameColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuTaishokuYmdNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName)
        End Function

        Public Sub SetZenshokuTaishokuYmdNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuTaishokuYmdColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuSoshikyugakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName)
        End Function

        Public Sub SetZenshokuSoshikyugakuNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuSoshikyugakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuShakaiHokenryoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName)
        End Function

        Public Sub SetZenshokuShakaiHokenryoNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuShakaiHokenryoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsZenshokuSanshutsuZeigakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName)
        End Function

        Public Sub SetZenshokuSanshutsuZeigakuNull()
            Me(Me.tableM_NkyShainInfo.ZenshokuSanshutsuZeigakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShinkokuKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoShinkokuKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShinkokuKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShokiboShinkokuKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoShokiboShinkokuKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShokiboShinkokuKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShahoShokiboKyuyoKojoNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName)
        End Function

        Public Sub SetShahoShokiboKyuyoKojoNull()
            Me(Me.tableM_NkyShainInfo.ShahoShokiboKyuyoKojoColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsKisetsuHiyatoiKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName)
        End Function

        Public Sub SetKisetsuHiyatoiKbnNull()
            Me(Me.tableM_NkyShainInfo.KisetsuHiyatoiKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoHaiKojoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName)
        End Function

        Public Sub SetNenchoHaiKojoKbnNull()
            Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsNenchoHaiKojoKbnResultNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName)
        End Function

        Public Sub SetNenchoHaiKojoKbnResultNull()
            Me(Me.tableM_NkyShainInfo.NenchoHaiKojoKbnResultColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldBitNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldBitNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldBitColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldIntNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldIntNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldIntColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldDecimalNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldDecimalNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDecimalColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldCharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldCharNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldCharColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldVacharNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldVacharNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldVacharColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsShainInfoYobiFieldDatetimeNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName)
        End Function

        Public Sub SetShainInfoYobiFieldDatetimeNull()
            Me(Me.tableM_NkyShainInfo.ShainInfoYobiFieldDatetimeColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoTaishoKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName)
        End Function

        Public Sub SetSpecialKojoTaishoKbnNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoTaishoKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoGakuNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName)
        End Function

        Public Sub SetSpecialKojoGakuNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoGakuColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoGakuKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName)
        End Function

        Public Sub SetSpecialKojoGakuKbnNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoGakuKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSpecialKojoZanNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName)
        End Function

        Public Sub SetSpecialKojoZanNull()
            Me(Me.tableM_NkyShainInfo.SpecialKojoZanColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsBirthdayInputKbnNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName)
        End Function

        Public Sub SetBirthdayInputKbnNull()
            Me(Me.tableM_NkyShainInfo.BirthdayInputKbnColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsChushajoDaiNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName)
        End Function

        Public Sub SetChushajoDaiNull()
            Me(Me.tableM_NkyShainInfo.ChushajoDaiColumn.ColumnName) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRowVersionNull() As Boolean
            Return Me.IsNull(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName)
        End Function

        Public Sub SetRowVersionNull()
            Me(Me.tableM_NkyShainInfo.RowVersionColumn.ColumnName) = Global.System.Convert.DBNull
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

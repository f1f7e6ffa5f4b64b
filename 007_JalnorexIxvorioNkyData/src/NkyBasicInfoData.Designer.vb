Partial Public Class NkyBasicInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyBasicInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyBasicInfoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As M_NkyBasicInfoRow
            Get
                Return CType(Me.Rows(index),M_NkyBasicInfoRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBasicInfoRowChanging As M_NkyBasicInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBasicInfoRowChanged As M_NkyBasicInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBasicInfoRowDeleting As M_NkyBasicInfoRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_NkyBasicInfoRowDeleted As M_NkyBasicInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_NkyBasicInfoRow(ByVal row As M_NkyBasicInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_NkyBasicInfoRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal StartYmd As String,  _
                    ByVal EndYmd As String,  _
                    ByVal ShainKbn As String,  _
                    ByVal ShainHyojiJunKbn As String,  _
                    ByVal MeisaiKbn As String,  _
                    ByVal JikanKbn As String,  _
                    ByVal JyuminzeiCodeAutoSetKbn As String,  _
                    ByVal KyuyoShimebi As Integer,  _
                    ByVal KyuyoShiharaiKbn As String,  _
                    ByVal KyuyoShiharaibi As Integer,  _
                    ByVal HokenChoshuKbn As String,  _
                    ByVal TokuteiTekiyoJigyoshoKbn As Boolean,  _
                    ByVal JyuminzeiChoshuStartKbn As String,  _
                    ByVal ShikyuHasuShori As String,  _
                    ByVal KojoHasuShori As String,  _
                    ByVal ShoyoKiteiKaisu As Integer,  _
                    ByVal ShoyoShahoChoshuKbn As Boolean,  _
                    ByVal ShoyoKikanTsukisu As Integer,  _
                    ByVal CalenderInputKbn As String,  _
                    ByVal NichiShoteiRoudouJikan As Decimal,  _
                    ByVal ShoteiRoudouInputKbn As String,  _
                    ByVal TsukiShoteiRoudouNissu As Decimal,  _
                    ByVal TsukiShoteiRoudouNissuKbn As Boolean,  _
                    ByVal TsukiShoteiRoudouJikan As Decimal,  _
                    ByVal TsukiShoteiRoudouJikanKbn As Boolean,  _
                    ByVal YuukyuKijunDateSetteiZumiKbn As Boolean,  _
                    ByVal YuukyuFuyoKbn As Boolean,  _
                    ByVal YuukyuKoushinTsuki As Integer,  _
                    ByVal YuukyuFuyoGendoNissu As Integer,  _
                    ByVal YuukyuKoushinKaishiNen As Integer,  _
                    ByVal YuukyuMinusKbn As Boolean,  _
                    ByVal YuukyuKasanNissu As Integer,  _
                    ByVal YuukyuKurikoshiKbn As Integer,  _
                    ByVal YuukyuKurikoshiNissu As Integer,  _
                    ByVal YuukyuFuyoGendoNissuKei As Integer,  _
                    ByVal YuukyuFurikaeKbn As Boolean,  _
                    ByVal YuukyuFurikaeTanniKbn As String,  _
                    ByVal JikanYuukyuFuyoKbn As Boolean,  _
                    ByVal JikanYuukyuFuyoNissu As Integer,  _
                    ByVal YuukyuKanzanJikan As Integer,  _
                    ByVal YuukyuKanzanJikanKbn As Boolean,  _
                    ByVal YuukyuKijunDate As Date,  _
                    ByVal YuukyuOutputTaishoKbn As String,  _
                    ByVal YuukyuChutoNyushaDateFrom As Date,  _
                    ByVal YuukyuChutoNyushaDateTo As Date,  _
                    ByVal GyoseikuCheckKbn As Boolean,  _
                    ByVal ShahoSaishinKaishiYm As String,  _
                    ByVal ShahoSaishuJikkouYmd As Date,  _
                    ByVal KoyoRyoritsu As Decimal,  _
                    ByVal KoyoRyoritsuKbn As Boolean,  _
                    ByVal GaisanHokenryo As Decimal,  _
                    ByVal KakuteiRousaiRyoritsu As Decimal,  _
                    ByVal KakuteiKoyoRyoritsu As Decimal,  _
                    ByVal GaisanRousaiRyoritsu As Decimal,  _
                    ByVal GaisanKoyoRyoritsu As Decimal,  _
                    ByVal AmanoImportFile As String,  _
                    ByVal IkoKbn As String,  _
                    ByVal AllReCalcKbn As String,  _
                    ByVal MyNumberResetFlg As Boolean,  _
                    ByVal MyNumberRecalcFlg As Boolean,  _
                    ByVal GensenHokokuKbn As String,  _
                    ByVal GensenShiharaiKafusokuKbn As String,  _
                    ByVal GensenOutputJunKbn As String,  _
                    ByVal GensenJukyushaNumberKbn As String,  _
                    ByVal GensenMuShikyuOutputKbn As String,  _
                    ByVal GensenFuyoKomokuOutputKbn As String,  _
                    ByVal GensenNameInyoKbn As String,  _
                    ByVal GensenAddressInyoKbn As String,  _
                    ByVal NofushoKbn As String,  _
                    ByVal NofushoEntryMonth As Integer,  _
                    ByVal NofushoEntryKikan As String,  _
                    ByVal NofushoEntryFromMonth As Integer,  _
                    ByVal NofushoEntryToMonth As Integer,  _
                    ByVal NofushoZeimushoName As String,  _
                    ByVal NofushoZeimushoNameKbn As Boolean,  _
                    ByVal NofushoZeimushoNumber As String,  _
                    ByVal NofushoNumber As String,  _
                    ByVal NofushoNumberKbn As Boolean,  _
                    ByVal NofushoNumberMaitsuki As Integer,  _
                    ByVal NofushoNumberTokurei As Integer,  _
                    ByVal NofushoAddress1 As String,  _
                    ByVal NofushoAddress1Kbn As Boolean,  _
                    ByVal NofushoAddress2 As String,  _
                    ByVal NofushoAddress2Kbn As Boolean,  _
                    ByVal NofushoName As String,  _
                    ByVal NofushoNameKbn As Boolean,  _
                    ByVal NofushoZipcode As String,  _
                    ByVal NofushoZipcodeKbn As Boolean,  _
                    ByVal NofushoTel As String,  _
                    ByVal NofushoTelKbn As Boolean,  _
                    ByVal NofushoInyoDataKbn As String,  _
                    ByVal NofushoInyoDataAddressKbn As String,  _
                    ByVal NofushoMiseisanGaku As Decimal,  _
                    ByVal NofushoMiseisanGakuKbn As Boolean,  _
                    ByVal NofushoZennenMiseisanGaku As Decimal,  _
                    ByVal NofushoColorKbn As String,  _
                    ByVal NofushoZeroKbn As Boolean,  _
                    ByVal LastShikyuKbn As String,  _
                    ByVal LastShikyuTsukiKai As Integer,  _
                    ByVal LastShotokuZeiIkoKbn As Boolean,  _
                    ByVal KaniYoshikiKbn As String,  _
                    ByVal ShotokuKakudaiTukinKbn As String,  _
                    ByVal ChinAgeKigyoKbn As String,  _
                    ByVal ChinAgeKigyoKurikoshiKojoKbn As Boolean,  _
                    ByVal ChinAgeKosodateKbn As String,  _
                    ByVal TeigakuGenzeiKbn As Boolean,  _
                    ByVal TeigakuGenzeiOutputName As String,  _
                    ByVal BasicInfoYobiFieldBit As Boolean,  _
                    ByVal BasicInfoYobiFieldInt As Integer,  _
                    ByVal BasicInfoYobiFieldDecimal As Decimal,  _
                    ByVal BasicInfoYobiFieldChar As String,  _
                    ByVal BasicInfoYobiFieldVachar As String,  _
                    ByVal BasicInfoYobiFieldDatetime As Date,  _
                    ByVal UpdateVersion As String,  _
                    ByVal Ver281Dummy As String,  _
                    ByVal UpdateRyoritsu As String,  _
                    ByVal KenpoDefaultMessageFlg As Boolean,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As M_NkyBasicInfoRow
            Dim rowM_NkyBasicInfoRow As M_NkyBasicInfoRow = CType(Me.NewRow,M_NkyBasicInfoRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, StartYmd, EndYmd, ShainKbn, ShainHyojiJunKbn, MeisaiKbn, JikanKbn, JyuminzeiCodeAutoSetKbn, KyuyoShimebi, KyuyoShiharaiKbn, KyuyoShiharaibi, HokenChoshuKbn, TokuteiTekiyoJigyoshoKbn, JyuminzeiChoshuStartKbn, ShikyuHasuShori, KojoHasuShori, ShoyoKiteiKaisu, ShoyoShahoChoshuKbn, ShoyoKikanTsukisu, CalenderInputKbn, NichiShoteiRoudouJikan, ShoteiRoudouInputKbn, TsukiShoteiRoudouNissu, TsukiShoteiRoudouNissuKbn, TsukiShoteiRoudouJikan, TsukiShoteiRoudouJikanKbn, YuukyuKijunDateSetteiZumiKbn, YuukyuFuyoKbn, YuukyuKoushinTsuki, YuukyuFuyoGendoNissu, YuukyuKoushinKaishiNen, YuukyuMinusKbn, YuukyuKasanNissu, YuukyuKurikoshiKbn, YuukyuKurikoshiNissu, YuukyuFuyoGendoNissuKei, YuukyuFurikaeKbn, YuukyuFurikaeTanniKbn, JikanYuukyuFuyoKbn, JikanYuukyuFuyoNissu, YuukyuKanzanJikan, YuukyuKanzanJikanKbn, YuukyuKijunDate, YuukyuOutputTaishoKbn, YuukyuChutoNyushaDateFrom, YuukyuChutoNyushaDateTo, GyoseikuCheckKbn, ShahoSaishinKaishiYm, ShahoSaishuJikkouYmd, KoyoRyoritsu, KoyoRyoritsuKbn, GaisanHokenryo, KakuteiRousaiRyoritsu, KakuteiKoyoRyoritsu, GaisanRousaiRyoritsu, GaisanKoyoRyoritsu, AmanoImportFile, IkoKbn, AllReCalcKbn, MyNumberResetFlg, MyNumberRecalcFlg, GensenHokokuKbn, GensenShiharaiKafusokuKbn, GensenOutputJunKbn, GensenJukyushaNumberKbn, GensenMuShikyuOutputKbn, GensenFuyoKomokuOutputKbn, GensenNameInyoKbn, GensenAddressInyoKbn, NofushoKbn, NofushoEntryMonth, NofushoEntryKikan, NofushoEntryFromMonth, NofushoEntryToMonth, NofushoZeimushoName, NofushoZeimushoNameKbn, NofushoZeimushoNumber, NofushoNumber, NofushoNumberKbn, NofushoNumberMaitsuki, NofushoNumberTokurei, NofushoAddress1, NofushoAddress1Kbn, NofushoAddress2, NofushoAddress2Kbn, NofushoName, NofushoNameKbn, NofushoZipcode, NofushoZipcodeKbn, NofushoTel, NofushoTelKbn, NofushoInyoDataKbn, NofushoInyoDataAddressKbn, NofushoMiseisanGaku, NofushoMiseisanGakuKbn, NofushoZennenMiseisanGaku, NofushoColorKbn, NofushoZeroKbn, LastShikyuKbn, LastShikyuTsukiKai, LastShotokuZeiIkoKbn, KaniYoshikiKbn, ShotokuKakudaiTukinKbn, ChinAgeKigyoKbn, ChinAgeKigyoKurikoshiKojoKbn, ChinAgeKosodateKbn, TeigakuGenzeiKbn, TeigakuGenzeiOutputName, BasicInfoYobiFieldBit, BasicInfoYobiFieldInt, BasicInfoYobiFieldDecimal, BasicInfoYobiFieldChar, BasicInfoYobiFieldVachar, BasicInfoYobiFieldDatetime, UpdateVersion, Ver281Dummy, UpdateRyoritsu, KenpoDefaultMessageFlg, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_NkyBasicInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_NkyBasicInfoRow)
            Return rowM_NkyBasicInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuIDStartYmd(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String) As M_NkyBasicInfoRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID, StartYmd}),M_NkyBasicInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_NkyBasicInfoDataTable = CType(MyBase.Clone,M_NkyBasicInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_NkyBasicInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnStartYmd = MyBase.Columns("StartYmd")
            Me.columnEndYmd = MyBase.Columns("EndYmd")
            Me.columnShainKbn = MyBase.Columns("ShainKbn")
            Me.columnShainHyojiJunKbn = MyBase.Columns("ShainHyojiJunKbn")
            Me.columnMeisaiKbn = MyBase.Columns("MeisaiKbn")
            Me.columnJikanKbn = MyBase.Columns("JikanKbn")
            Me.columnJyuminzeiCodeAutoSetKbn = MyBase.Columns("JyuminzeiCodeAutoSetKbn")
            Me.columnKyuyoShimebi = MyBase.Columns("KyuyoShimebi")
            Me.columnKyuyoShiharaiKbn = MyBase.Columns("KyuyoShiharaiKbn")
            Me.columnKyuyoShiharaibi = MyBase.Columns("KyuyoShiharaibi")
            Me.columnHokenChoshuKbn = MyBase.Columns("HokenChoshuKbn")
            Me.columnTokuteiTekiyoJigyoshoKbn = MyBase.Columns("TokuteiTekiyoJigyoshoKbn")
            Me.columnJyuminzeiChoshuStartKbn = MyBase.Columns("JyuminzeiChoshuStartKbn")
            Me.columnShikyuHasuShori = MyBase.Columns("ShikyuHasuShori")
            Me.columnKojoHasuShori = MyBase.Columns("KojoHasuShori")
            Me.columnShoyoKiteiKaisu = MyBase.Columns("ShoyoKiteiKaisu")
            Me.columnShoyoShahoChoshuKbn = MyBase.Columns("ShoyoShahoChoshuKbn")
            Me.columnShoyoKikanTsukisu = MyBase.Columns("ShoyoKikanTsukisu")
            Me.columnCalenderInputKbn = MyBase.Columns("CalenderInputKbn")
            Me.columnNichiShoteiRoudouJikan = MyBase.Columns("NichiShoteiRoudouJikan")
            Me.columnShoteiRoudouInputKbn = MyBase.Columns("ShoteiRoudouInputKbn")
            Me.columnTsukiShoteiRoudouNissu = MyBase.Columns("TsukiShoteiRoudouNissu")
            Me.columnTsukiShoteiRoudouNissuKbn = MyBase.Columns("TsukiShoteiRoudouNissuKbn")
            Me.columnTsukiShoteiRoudouJikan = MyBase.Columns("TsukiShoteiRoudouJikan")
            Me.columnTsukiShoteiRoudouJikanKbn = MyBase.Columns("TsukiShoteiRoudouJikanKbn")
            Me.columnYuukyuKijunDateSetteiZumiKbn = MyBase.Columns("YuukyuKijunDateSetteiZumiKbn")
            Me.columnYuukyuFuyoKbn = MyBase.Columns("YuukyuFuyoKbn")
            Me.columnYuukyuKoushinTsuki = MyBase.Columns("YuukyuKoushinTsuki")
            Me.columnYuukyuFuyoGendoNissu = MyBase.Columns("YuukyuFuyoGendoNissu")
            Me.columnYuukyuKoushinKaishiNen = MyBase.Columns("YuukyuKoushinKaishiNen")
            Me.columnYuukyuMinusKbn = MyBase.Columns("YuukyuMinusKbn")
            Me.columnYuukyuKasanNissu = MyBase.Columns("YuukyuKasanNissu")
            Me.columnYuukyuKurikoshiKbn = MyBase.Columns("YuukyuKurikoshiKbn")
            Me.columnYuukyuKurikoshiNissu = MyBase.Columns("YuukyuKurikoshiNissu")
            Me.columnYuukyuFuyoGendoNissuKei = MyBase.Columns("YuukyuFuyoGendoNissuKei")
            Me.columnYuukyuFurikaeKbn = MyBase.Columns("YuukyuFurikaeKbn")
            Me.columnYuukyuFurikaeTanniKbn = MyBase.Columns("YuukyuFurikaeTanniKbn")
            Me.columnJikanYuukyuFuyoKbn = MyBase.Columns("JikanYuukyuFuyoKbn")
            Me.columnJikanYuukyuFuyoNissu = MyBase.Columns("JikanYuukyuFuyoNissu")
            Me.columnYuukyuKanzanJikan = MyBase.Columns("YuukyuKanzanJikan")
            Me.columnYuukyuKanzanJikanKbn = MyBase.Columns("YuukyuKanzanJikanKbn")
            Me.columnYuukyuKijunDate = MyBase.Columns("YuukyuKijunDate")
            Me.columnYuukyuOutputTaishoKbn = MyBase.Columns("YuukyuOutputTaishoKbn")
            Me.columnYuukyuChutoNyushaDateFrom = MyBase.Columns("YuukyuChutoNyushaDateFrom")
            Me.columnYuukyuChutoNyushaDateTo = MyBase.Columns("YuukyuChutoNyushaDateTo")
            Me.columnGyoseikuCheckKbn = MyBase.Columns("GyoseikuCheckKbn")
            Me.columnShahoSaishinKaishiYm = MyBase.Columns("ShahoSaishinKaishiYm")
            Me.columnShahoSaishuJikkouYmd = MyBase.Columns("ShahoSaishuJikkouYmd")
            Me.columnKoyoRyoritsu = MyBase.Columns("KoyoRyoritsu")
            Me.columnKoyoRyoritsuKbn = MyBase.Columns("KoyoRyoritsuKbn")
            Me.columnGaisanHokenryo = MyBase.Columns("GaisanHokenryo")
            Me.columnKakuteiRousaiRyoritsu = MyBase.Columns("KakuteiRousaiRyoritsu")
            Me.columnKakuteiKoyoRyoritsu = MyBase.Columns("KakuteiKoyoRyoritsu")
            Me.columnGaisanRousaiRyoritsu = MyBase.Columns("GaisanRousaiRyoritsu")
            Me.columnGaisanKoyoRyoritsu = MyBase.Columns("GaisanKoyoRyoritsu")
            Me.columnAmanoImportFile = MyBase.Columns("AmanoImportFile")
            Me.columnIkoKbn = MyBase.Columns("IkoKbn")
            Me.columnAllReCalcKbn = MyBase.Columns("AllReCalcKbn")
            Me.columnMyNumberResetFlg = MyBase.Columns("MyNumberResetFlg")
            Me.columnMyNumberRecalcFlg = MyBase.Columns("MyNumberRecalcFlg")
            Me.columnGensenHokokuKbn = MyBase.Columns("GensenHokokuKbn")
            Me.columnGensenShiharaiKafusokuKbn = MyBase.Columns("GensenShiharaiKafusokuKbn")
            Me.columnGensenOutputJunKbn = MyBase.Columns("GensenOutputJunKbn")
            Me.columnGensenJukyushaNumberKbn = MyBase.Columns("GensenJukyushaNumberKbn")
            Me.columnGensenMuShikyuOutputKbn = MyBase.Columns("GensenMuShikyuOutputKbn")
            Me.columnGensenFuyoKomokuOutputKbn = MyBase.Columns("GensenFuyoKomokuOutputKbn")
            Me.columnGensenNameInyoKbn = MyBase.Columns("GensenNameInyoKbn")
            Me.columnGensenAddressInyoKbn = MyBase.Columns("GensenAddressInyoKbn")
            Me.columnNofushoKbn = MyBase.Columns("NofushoKbn")
            Me.columnNofushoEntryMonth = MyBase.Columns("NofushoEntryMonth")
            Me.columnNofushoEntryKikan = MyBase.Columns("NofushoEntryKikan")
            Me.columnNofushoEntryFromMonth = MyBase.Columns("NofushoEntryFromMonth")
            Me.columnNofushoEntryToMonth = MyBase.Columns("NofushoEntryToMonth")
            Me.columnNofushoZeimushoName = MyBase.Columns("NofushoZeimushoName")
            Me.columnNofushoZeimushoNameKbn = MyBase.Columns("NofushoZeimushoNameKbn")
            Me.columnNofushoZeimushoNumber = MyBase.Columns("NofushoZeimushoNumber")
            Me.columnNofushoNumber = MyBase.Columns("NofushoNumber")
            Me.columnNofushoNumberKbn = MyBase.Columns("NofushoNumberKbn")
            Me.columnNofushoNumberMaitsuki = MyBase.Columns("NofushoNumberMaitsuki")
            Me.columnNofushoNumberTokurei = MyBase.Columns("NofushoNumberTokurei")
            Me.columnNofushoAddress1 = MyBase.Columns("NofushoAddress1")
            Me.columnNofushoAddress1Kbn = MyBase.Columns("NofushoAddress1Kbn")
            Me.columnNofushoAddress2 = MyBase.Columns("NofushoAddress2")
            Me.columnNofushoAddress2Kbn = MyBase.Columns("NofushoAddress2Kbn")
            Me.columnNofushoName = MyBase.Columns("NofushoName")
            Me.columnNofushoNameKbn = MyBase.Columns("NofushoNameKbn")
            Me.columnNofushoZipcode = MyBase.Columns("NofushoZipcode")
            Me.columnNofushoZipcodeKbn = MyBase.Columns("NofushoZipcodeKbn")
            Me.columnNofushoTel = MyBase.Columns("NofushoTel")
            Me.columnNofushoTelKbn = MyBase.Columns("NofushoTelKbn")
            Me.columnNofushoInyoDataKbn = MyBase.Columns("NofushoInyoDataKbn")
            Me.columnNofushoInyoDataAddressKbn = MyBase.Columns("NofushoInyoDataAddressKbn")
            Me.columnNofushoMiseisanGaku = MyBase.Columns("NofushoMiseisanGaku")
            Me.columnNofushoMiseisanGakuKbn = MyBase.Columns("NofushoMiseisanGakuKbn")
            Me.columnNofushoZennenMiseisanGaku = MyBase.Columns("NofushoZennenMiseisanGaku")
            Me.columnNofushoColorKbn = MyBase.Columns("NofushoColorKbn")
            Me.columnNofushoZeroKbn = MyBase.Columns("NofushoZeroKbn")
            Me.columnLastShikyuKbn = MyBase.Columns("LastShikyuKbn")
            Me.columnLastShikyuTsukiKai = MyBase.Columns("LastShikyuTsukiKai")
            Me.columnLastShotokuZeiIkoKbn = MyBase.Columns("LastShotokuZeiIkoKbn")
            Me.columnKaniYoshikiKbn = MyBase.Columns("KaniYoshikiKbn")
            Me.columnShotokuKakudaiTukinKbn = MyBase.Columns("ShotokuKakudaiTukinKbn")
            Me.columnChinAgeKigyoKbn = MyBase.Columns("ChinAgeKigyoKbn")
            Me.columnChinAgeKigyoKurikoshiKojoKbn = MyBase.Columns("ChinAgeKigyoKurikoshiKojoKbn")
            Me.columnChinAgeKosodateKbn = MyBase.Columns("ChinAgeKosodateKbn")
            Me.columnTeigakuGenzeiKbn = MyBase.Columns("TeigakuGenzeiKbn")
            Me.columnTeigakuGenzeiOutputName = MyBase.Columns("TeigakuGenzeiOutputName")
            Me.columnBasicInfoYobiFieldBit = MyBase.Columns("BasicInfoYobiFieldBit")
            Me.columnBasicInfoYobiFieldInt = MyBase.Columns("BasicInfoYobiFieldInt")
            Me.columnBasicInfoYobiFieldDecimal = MyBase.Columns("BasicInfoYobiFieldDecimal")
            Me.columnBasicInfoYobiFieldChar = MyBase.Columns("BasicInfoYobiFieldChar")
            Me.columnBasicInfoYobiFieldVachar = MyBase.Columns("BasicInfoYobiFieldVachar")
            Me.columnBasicInfoYobiFieldDatetime = MyBase.Columns("BasicInfoYobiFieldDatetime")
            Me.columnUpdateVersion = MyBase.Columns("UpdateVersion")
            Me.columnVer281Dummy = MyBase.Columns("Ver281Dummy")
            Me.columnUpdateRyoritsu = MyBase.Columns("UpdateRyoritsu")
            Me.columnKenpoDefaultMessageFlg = MyBase.Columns("KenpoDefaultMessageFlg")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class

Option Strict Off
Option Explicit On

Partial Public Class CmmKomonsakiInfoData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_CmmKomonsakiInfoDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_CmmKomonsakiInfoRow)
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnKomonsakiID As Global.System.Data.DataColumn
        
        Private columnKomonsakiName As Global.System.Data.DataColumn
        
        Private columnHojinKojinKbn As Global.System.Data.DataColumn
        
        Private columnFukushaKbn As Global.System.Data.DataColumn
        
        Private columnShuseishinkokuKbn As Global.System.Data.DataColumn
        
        Private columnFukusuJigyoKbn As Global.System.Data.DataColumn
        
        Private columnParentKbn As Global.System.Data.DataColumn
        
        Private columnParentNaibuID As Global.System.Data.DataColumn
        
        Private columnZennenNaibuID As Global.System.Data.DataColumn
        
        Private columnGroupID As Global.System.Data.DataColumn
        
        Private columnHyojiName As Global.System.Data.DataColumn
        
        Private columnKomonsakiNameFurigana As Global.System.Data.DataColumn
        
        Private columnKensakukey As Global.System.Data.DataColumn
        
        Private columnFromJigyoNendo As Global.System.Data.DataColumn
        
        Private columnToJigyoNendo As Global.System.Data.DataColumn
        
        Private columnYago As Global.System.Data.DataColumn
        
        Private columnYagoFurigana As Global.System.Data.DataColumn
        
        Private columnZipCode As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnAddressFurigana1 As Global.System.Data.DataColumn
        
        Private columnAddressFurigana2 As Global.System.Data.DataColumn
        
        Private columnTel1 As Global.System.Data.DataColumn
        
        Private columnTel2 As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnDaihyoshaName As Global.System.Data.DataColumn
        
        Private columnDaihyoshaNameFurigana As Global.System.Data.DataColumn
        
        Private columnDaihyoshaZipCode As Global.System.Data.DataColumn
        
        Private columnDaihyoshaAddress1 As Global.System.Data.DataColumn
        
        Private columnDaihyoshaAddress2 As Global.System.Data.DataColumn
        
        Private columnDaihyoshaAddressFurigana1 As Global.System.Data.DataColumn
        
        Private columnDaihyoshaAddressFurigana2 As Global.System.Data.DataColumn
        
        Private columnDaihyoshaTel As Global.System.Data.DataColumn
        
        Private columnDaihyoshaKeitaiTel As Global.System.Data.DataColumn
        
        Private columnJigyoShumoku As Global.System.Data.DataColumn
        
        Private columnHomePageAddress As Global.System.Data.DataColumn
        
        Private columnMailAddress As Global.System.Data.DataColumn
        
        Private columnKanyoZeirishi As Global.System.Data.DataColumn
        
        Private columnKanyoZeirishiTel As Global.System.Data.DataColumn
        
        Private columnTantoshaID1 As Global.System.Data.DataColumn
        
        Private columnTantoshaName1 As Global.System.Data.DataColumn
        
        Private columnTantoshaID2 As Global.System.Data.DataColumn
        
        Private columnTantoshaName2 As Global.System.Data.DataColumn
        
        Private columnTantoshaID3 As Global.System.Data.DataColumn
        
        Private columnTantoshaName3 As Global.System.Data.DataColumn
        
        Private columnKanyoStartDate As Global.System.Data.DataColumn
        
        Private columnKanyoEndDate As Global.System.Data.DataColumn
        
        Private columnSetsuritsuDate As Global.System.Data.DataColumn
        
        Private columnKisu As Global.System.Data.DataColumn
        
        Private columnFromKazeiKikan As Global.System.Data.DataColumn
        
        Private columnToKazeiKikan As Global.System.Data.DataColumn
        
        Private columnShimebiMonth As Global.System.Data.DataColumn
        
        Private columnShimebiDay As Global.System.Data.DataColumn
        
        Private columnJigyoTsukisu As Global.System.Data.DataColumn
        
        Private columnShihonkin As Global.System.Data.DataColumn
        
        Private columnShihonTsumitatekin As Global.System.Data.DataColumn
        
        Private columnHakkoKabusu As Global.System.Data.DataColumn
        
        Private columnHakkozumiKabusu As Global.System.Data.DataColumn
        
        Private columnTodofuken As Global.System.Data.DataColumn
        
        Private columnShikuchosonName As Global.System.Data.DataColumn
        
        Private columnShikuchosonCode As Global.System.Data.DataColumn
        
        Private columnTeishutsusakiZeimushoCode As Global.System.Data.DataColumn
        
        Private columnTeishutsusakiZeimushoName As Global.System.Data.DataColumn
        
        Private columnSeiriCode As Global.System.Data.DataColumn
        
        Private columnTodofukenZeiJimushoCode As Global.System.Data.DataColumn
        
        Private columnTodofukenZeiJimushoName As Global.System.Data.DataColumn
        
        Private columnShikuchosonYakubaCode As Global.System.Data.DataColumn
        
        Private columnShikuchosonYakubaName As Global.System.Data.DataColumn
        
        Private columnAoiroShinkokuKbn As Global.System.Data.DataColumn
        
        Private columnChushoKigyoKbn As Global.System.Data.DataColumn
        
        Private columnKazeiKbn As Global.System.Data.DataColumn
        
        Private columnShohizeiShoriHoho As Global.System.Data.DataColumn
        
        Private columnShirekojoAnbunKbn As Global.System.Data.DataColumn
        
        Private columnShohizeigakuHasuShori As Global.System.Data.DataColumn
        
        Private columnJigyobunruiKbn As Global.System.Data.DataColumn
        
        Private columnJigyoKbn1 As Global.System.Data.DataColumn
        
        Private columnJigyoName1 As Global.System.Data.DataColumn
        
        Private columnJigyoKbn2 As Global.System.Data.DataColumn
        
        Private columnJigyoName2 As Global.System.Data.DataColumn
        
        Private columnJigyoKbn3 As Global.System.Data.DataColumn
        
        Private columnJigyoName3 As Global.System.Data.DataColumn
        
        Private columnJigyoKbn4 As Global.System.Data.DataColumn
        
        Private columnJigyoName4 As Global.System.Data.DataColumn
        
        Private columnJigyoKbn5 As Global.System.Data.DataColumn
        
        Private columnJigyoName5 As Global.System.Data.DataColumn
        
        Private columnItemName1 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo1 As Global.System.Data.DataColumn
        
        Private columnItemName2 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo2 As Global.System.Data.DataColumn
        
        Private columnItemName3 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo3 As Global.System.Data.DataColumn
        
        Private columnItemName4 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo4 As Global.System.Data.DataColumn
        
        Private columnItemName5 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo5 As Global.System.Data.DataColumn
        
        Private columnItemName6 As Global.System.Data.DataColumn
        
        Private columnItemNaiyo6 As Global.System.Data.DataColumn
        
        Private columnNewYearsDayAddress1 As Global.System.Data.DataColumn
        
        Private columnNewYearsDayAddress2 As Global.System.Data.DataColumn
        
        Private columnShinkokushoShuruiKbn As Global.System.Data.DataColumn
        
        Private columnAoiroSpecialKojoKbn As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        Private columnSeibetsu As Global.System.Data.DataColumn
        
        Private columnSetainushiName As Global.System.Data.DataColumn
        
        Private columnTsudukigara As Global.System.Data.DataColumn
        
        Private columnKanyuGroupName As Global.System.Data.DataColumn
        
        Private columnShinkokushoSofuKbn As Global.System.Data.DataColumn
        
        Private columnZeirishiho30Jo As Global.System.Data.DataColumn
        
        Private columnZeirishiho33Jo2 As Global.System.Data.DataColumn
        
        Private columnShikibetsuNumber As Global.System.Data.DataColumn
        
        Private columnRiyoshaID As Global.System.Data.DataColumn
        
        Private columnJunzuruWariai As Global.System.Data.DataColumn
        
        Private columnJigyoKbn6 As Global.System.Data.DataColumn
        
        Private columnJigyoName6 As Global.System.Data.DataColumn
        
        Private columnHojinNumber As Global.System.Data.DataColumn
        
        Private columnNumberID As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event M_CmmKomonsakiInfoRowDeleted As M_CmmKomonsakiInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddM_CmmKomonsakiInfoRow(ByVal row As M_CmmKomonsakiInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddM_CmmKomonsakiInfoRow( _
                    ByVal JimushoID As String,  _
                    ByVal NaibuID As Integer,  _
                    ByVal KomonsakiID As String,  _
                    ByVal KomonsakiName As String,  _
                    ByVal HojinKojinKbn As Boolean,  _
                    ByVal FukushaKbn As Boolean,  _
                    ByVal ShuseishinkokuKbn As Boolean,  _
                    ByVal FukusuJigyoKbn As Boolean,  _
                    ByVal ParentKbn As Boolean,  _
                    ByVal ParentNaibuID As Integer,  _
                    ByVal ZennenNaibuID As Integer,  _
                    ByVal GroupID As Integer,  _
                    ByVal HyojiName As String,  _
                    ByVal KomonsakiNameFurigana As String,  _
                    ByVal Kensakukey As String,  _
                    ByVal FromJigyoNendo As Date,  _
                    ByVal ToJigyoNendo As Date,  _
                    ByVal Yago As String,  _
                    ByVal YagoFurigana As String,  _
                    ByVal ZipCode As String,  _
                    ByVal Address1 As String,  _
                    ByVal Address2 As String,  _
                    ByVal AddressFurigana1 As String,  _
                    ByVal AddressFurigana2 As String,  _
                    ByVal Tel1 As String,  _
                    ByVal Tel2 As String,  _
                    ByVal Fax As String,  _
                    ByVal DaihyoshaName As String,  _
                    ByVal DaihyoshaNameFurigana As String,  _
                    ByVal DaihyoshaZipCode As String,  _
                    ByVal DaihyoshaAddress1 As String,  _
                    ByVal DaihyoshaAddress2 As String,  _
                    ByVal DaihyoshaAddressFurigana1 As String,  _
                    ByVal DaihyoshaAddressFurigana2 As String,  _
                    ByVal DaihyoshaTel As String,  _
                    ByVal DaihyoshaKeitaiTel As String,  _
                    ByVal JigyoShumoku As String,  _
                    ByVal HomePageAddress As String,  _
                    ByVal MailAddress As String,  _
                    ByVal KanyoZeirishi As String,  _
                    ByVal KanyoZeirishiTel As String,  _
                    ByVal TantoshaID1 As String,  _
                    ByVal TantoshaName1 As String,  _
                    ByVal TantoshaID2 As String,  _
                    ByVal TantoshaName2 As String,  _
                    ByVal TantoshaID3 As String,  _
                    ByVal TantoshaName3 As String,  _
                    ByVal KanyoStartDate As Date,  _
                    ByVal KanyoEndDate As Date,  _
                    ByVal SetsuritsuDate As Date,  _
                    ByVal Kisu As Integer,  _
                    ByVal FromKazeiKikan As Date,  _
                    ByVal ToKazeiKikan As Date,  _
                    ByVal ShimebiMonth As Integer,  _
                    ByVal ShimebiDay As Integer,  _
                    ByVal JigyoTsukisu As Integer,  _
                    ByVal Shihonkin As Decimal,  _
                    ByVal ShihonTsumitatekin As Decimal,  _
                    ByVal HakkoKabusu As Decimal,  _
                    ByVal HakkozumiKabusu As Decimal,  _
                    ByVal Todofuken As String,  _
                    ByVal ShikuchosonName As String,  _
                    ByVal ShikuchosonCode As String,  _
                    ByVal TeishutsusakiZeimushoCode As String,  _
                    ByVal TeishutsusakiZeimushoName As String,  _
                    ByVal SeiriCode As String,  _
                    ByVal TodofukenZeiJimushoCode As String,  _
                    ByVal TodofukenZeiJimushoName As String,  _
                    ByVal ShikuchosonYakubaCode As String,  _
                    ByVal ShikuchosonYakubaName As String,  _
                    ByVal AoiroShinkokuKbn As Boolean,  _
                    ByVal ChushoKigyoKbn As Boolean,  _
                    ByVal KazeiKbn As String,  _
                    ByVal ShohizeiShoriHoho As String,  _
                    ByVal ShirekojoAnbunKbn As Boolean,  _
                    ByVal ShohizeigakuHasuShori As String,  _
                    ByVal JigyobunruiKbn As Boolean,  _
                    ByVal JigyoKbn1 As Boolean,  _
                    ByVal JigyoName1 As String,  _
                    ByVal JigyoKbn2 As Boolean,  _
                    ByVal JigyoName2 As String,  _
                    ByVal JigyoKbn3 As Boolean,  _
                    ByVal JigyoName3 As String,  _
                    ByVal JigyoKbn4 As Boolean,  _
                    ByVal JigyoName4 As String,  _
                    ByVal JigyoKbn5 As Boolean,  _
                    ByVal JigyoName5 As String,  _
                    ByVal ItemName1 As String,  _
                    ByVal ItemNaiyo1 As String,  _
                    ByVal ItemName2 As String,  _
                    ByVal ItemNaiyo2 As String,  _
                    ByVal ItemName3 As String,  _
                    ByVal ItemNaiyo3 As String,  _
                    ByVal ItemName4 As String,  _
                    ByVal ItemNaiyo4 As String,  _
                    ByVal ItemName5 As String,  _
                    ByVal ItemNaiyo5 As String,  _
                    ByVal ItemName6 As String,  _
                    ByVal ItemNaiyo6 As String,  _
                    ByVal NewYearsDayAddress1 As String,  _
                    ByVal NewYearsDayAddress2 As String,  _
                    ByVal ShinkokushoShuruiKbn As String,  _
                    ByVal AoiroSpecialKojoKbn As Boolean,  _
                    ByVal Birthday As Date,  _
                    ByVal Seibetsu As Boolean,  _
                    ByVal SetainushiName As String,  _
                    ByVal Tsudukigara As String,  _
                    ByVal KanyuGroupName As String,  _
                    ByVal ShinkokushoSofuKbn As Boolean,  _
                    ByVal Zeirishiho30Jo As Boolean,  _
                    ByVal Zeirishiho33Jo2 As Boolean,  _
                    ByVal ShikibetsuNumber As String,  _
                    ByVal RiyoshaID As String,  _
                    ByVal JunzuruWariai As Decimal,  _
                    ByVal JigyoKbn6 As Boolean,  _
                    ByVal JigyoName6 As String,  _
                    ByVal HojinNumber As String,  _
                    ByVal NumberID As Integer,  _
                    ByVal RowVersion() As Byte,  _
                    ByVal LastUpdateUserID As String,  _
                    ByVal LastUpdateTime As Date) As M_CmmKomonsakiInfoRow
            Dim rowM_CmmKomonsakiInfoRow As M_CmmKomonsakiInfoRow = CType(Me.NewRow,M_CmmKomonsakiInfoRow)
            Dim columnValuesArray() As Object = New Object() {JimushoID, NaibuID, KomonsakiID, KomonsakiName, HojinKojinKbn, FukushaKbn, ShuseishinkokuKbn, FukusuJigyoKbn, ParentKbn, ParentNaibuID, ZennenNaibuID, GroupID, HyojiName, KomonsakiNameFurigana, Kensakukey, FromJigyoNendo, ToJigyoNendo, Yago, YagoFurigana, ZipCode, Address1, Address2, AddressFurigana1, AddressFurigana2, Tel1, Tel2, Fax, DaihyoshaName, DaihyoshaNameFurigana, DaihyoshaZipCode, DaihyoshaAddress1, DaihyoshaAddress2, DaihyoshaAddressFurigana1, DaihyoshaAddressFurigana2, DaihyoshaTel, DaihyoshaKeitaiTel, JigyoShumoku, HomePageAddress, MailAddress, KanyoZeirishi, KanyoZeirishiTel, TantoshaID1, TantoshaName1, TantoshaID2, TantoshaName2, TantoshaID3, TantoshaName3, KanyoStartDate, KanyoEndDate, SetsuritsuDate, Kisu, FromKazeiKikan, ToKazeiKikan, ShimebiMonth, ShimebiDay, JigyoTsukisu, Shihonkin, ShihonTsumitatekin, HakkoKabusu, HakkozumiKabusu, Todofuken, ShikuchosonName, ShikuchosonCode, TeishutsusakiZeimushoCode, TeishutsusakiZeimushoName, SeiriCode, TodofukenZeiJimushoCode, TodofukenZeiJimushoName, ShikuchosonYakubaCode, ShikuchosonYakubaName, AoiroShinkokuKbn, ChushoKigyoKbn, KazeiKbn, ShohizeiShoriHoho, ShirekojoAnbunKbn, ShohizeigakuHasuShori, JigyobunruiKbn, JigyoKbn1, JigyoName1, JigyoKbn2, JigyoName2, JigyoKbn3, JigyoName3, JigyoKbn4, JigyoName4, JigyoKbn5, JigyoName5, ItemName1, ItemNaiyo1, ItemName2, ItemNaiyo2, ItemName3, ItemNaiyo3, ItemName4, ItemNaiyo4, ItemName5, ItemNaiyo5, ItemName6, ItemNaiyo6, NewYearsDayAddress1, NewYearsDayAddress2, ShinkokushoShuruiKbn, AoiroSpecialKojoKbn, Birthday, Seibetsu, SetainushiName, Tsudukigara, KanyuGroupName, ShinkokushoSofuKbn, Zeirishiho30Jo, Zeirishiho33Jo2, ShikibetsuNumber, RiyoshaID, JunzuruWariai, JigyoKbn6, JigyoName6, HojinNumber, NumberID, RowVersion, LastUpdateUserID, LastUpdateTime}
            rowM_CmmKomonsakiInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowM_CmmKomonsakiInfoRow)
            Return rowM_CmmKomonsakiInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByJimushoIDNaibuID(ByVal JimushoID As String, ByVal NaibuID As Integer) As M_CmmKomonsakiInfoRow
            Return CType(Me.Rows.Find(New Object() {JimushoID, NaibuID}),M_CmmKomonsakiInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As M_CmmKomonsakiInfoDataTable = CType(MyBase.Clone,M_CmmKomonsakiInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New M_CmmKomonsakiInfoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKomonsakiID = MyBase.Columns("KomonsakiID")
            Me.columnKomonsakiName = MyBase.Columns("KomonsakiName")
            Me.columnHojinKojinKbn = MyBase.Columns("HojinKojinKbn")
            Me.columnFukushaKbn = MyBase.Columns("FukushaKbn")
            Me.columnShuseishinkokuKbn = MyBase.Columns("ShuseishinkokuKbn")
            Me.columnFukusuJigyoKbn = MyBase.Columns("FukusuJigyoKbn")
            Me.columnParentKbn = MyBase.Columns("ParentKbn")
            Me.columnParentNaibuID = MyBase.Columns("ParentNaibuID")
            Me.columnZennenNaibuID = MyBase.Columns("ZennenNaibuID")
            Me.columnGroupID = MyBase.Columns("GroupID")
            Me.columnHyojiName = MyBase.Columns("HyojiName")
            Me.columnKomonsakiNameFurigana = MyBase.Columns("KomonsakiNameFurigana")
            Me.columnKensakukey = MyBase.Columns("Kensakukey")
            Me.columnFromJigyoNendo = MyBase.Columns("FromJigyoNendo")
            Me.columnToJigyoNendo = MyBase.Columns("ToJigyoNendo")
            Me.columnYago = MyBase.Columns("Yago")
            Me.columnYagoFurigana = MyBase.Columns("YagoFurigana")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnAddress1 = MyBase.Columns("Address1")
            Me.columnAddress2 = MyBase.Columns("Address2")
            Me.columnAddressFurigana1 = MyBase.Columns("AddressFurigana1")
            Me.columnAddressFurigana2 = MyBase.Columns("AddressFurigana2")
            Me.columnTel1 = MyBase.Columns("Tel1")
            Me.columnTel2 = MyBase.Columns("Tel2")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnDaihyoshaName = MyBase.Columns("DaihyoshaName")
            Me.columnDaihyoshaNameFurigana = MyBase.Columns("DaihyoshaNameFurigana")
            Me.columnDaihyoshaZipCode = MyBase.Columns("DaihyoshaZipCode")
            Me.columnDaihyoshaAddress1 = MyBase.Columns("DaihyoshaAddress1")
            Me.columnDaihyoshaAddress2 = MyBase.Columns("DaihyoshaAddress2")
            Me.columnDaihyoshaAddressFurigana1 = MyBase.Columns("DaihyoshaAddressFurigana1")
            Me.columnDaihyoshaAddressFurigana2 = MyBase.Columns("DaihyoshaAddressFurigana2")
            Me.columnDaihyoshaTel = MyBase.Columns("DaihyoshaTel")
            Me.columnDaihyoshaKeitaiTel = MyBase.Columns("DaihyoshaKeitaiTel")
            Me.columnJigyoShumoku = MyBase.Columns("JigyoShumoku")
            Me.columnHomePageAddress = MyBase.Columns("HomePageAddress")
            Me.columnMailAddress = MyBase.Columns("MailAddress")
            Me.columnKanyoZeirishi = MyBase.Columns("KanyoZeirishi")
            Me.columnKanyoZeirishiTel = MyBase.Columns("KanyoZeirishiTel")
            Me.columnTantoshaID1 = MyBase.Columns("TantoshaID1")
            Me.columnTantoshaName1 = MyBase.Columns("TantoshaName1")
            Me.columnTantoshaID2 = MyBase.Columns("TantoshaID2")
            Me.columnTantoshaName2 = MyBase.Columns("TantoshaName2")
            Me.columnTantoshaID3 = MyBase.Columns("TantoshaID3")
            Me.columnTantoshaName3 = MyBase.Columns("TantoshaName3")
            Me.columnKanyoStartDate = MyBase.Columns("KanyoStartDate")
            Me.columnKanyoEndDate = MyBase.Columns("KanyoEndDate")
            Me.columnSetsuritsuDate = MyBase.Columns("SetsuritsuDate")
            Me.columnKisu = MyBase.Columns("Kisu")
            Me.columnFromKazeiKikan = MyBase.Columns("FromKazeiKikan")
            Me.columnToKazeiKikan = MyBase.Columns("ToKazeiKikan")
            Me.columnShimebiMonth = MyBase.Columns("ShimebiMonth")
            Me.columnShimebiDay = MyBase.Columns("ShimebiDay")
            Me.columnJigyoTsukisu = MyBase.Columns("JigyoTsukisu")
            Me.columnShihonkin = MyBase.Columns("Shihonkin")
            Me.columnShihonTsumitatekin = MyBase.Columns("ShihonTsumitatekin")
            Me.columnHakkoKabusu = MyBase.Columns("HakkoKabusu")
            Me.columnHakkozumiKabusu = MyBase.Columns("HakkozumiKabusu")
            Me.columnTodofuken = MyBase.Columns("Todofuken")
            Me.columnShikuchosonName = MyBase.Columns("ShikuchosonName")
            Me.columnShikuchosonCode = MyBase.Columns("ShikuchosonCode")
            Me.columnTeishutsusakiZeimushoCode = MyBase.Columns("TeishutsusakiZeimushoCode")
            Me.columnTeishutsusakiZeimushoName = MyBase.Columns("TeishutsusakiZeimushoName")
            Me.columnSeiriCode = MyBase.Columns("SeiriCode")
            Me.columnTodofukenZeiJimushoCode = MyBase.Columns("TodofukenZeiJimushoCode")
            Me.columnTodofukenZeiJimushoName = MyBase.Columns("TodofukenZeiJimushoName")
            Me.columnShikuchosonYakubaCode = MyBase.Columns("ShikuchosonYakubaCode")
            Me.columnShikuchosonYakubaName = MyBase.Columns("ShikuchosonYakubaName")
            Me.columnAoiroShinkokuKbn = MyBase.Columns("AoiroShinkokuKbn")
            Me.columnChushoKigyoKbn = MyBase.Columns("ChushoKigyoKbn")
            Me.columnKazeiKbn = MyBase.Columns("KazeiKbn")
            Me.columnShohizeiShoriHoho = MyBase.Columns("ShohizeiShoriHoho")
            Me.columnShirekojoAnbunKbn = MyBase.Columns("ShirekojoAnbunKbn")
            Me.columnShohizeigakuHasuShori = MyBase.Columns("ShohizeigakuHasuShori")
            Me.columnJigyobunruiKbn = MyBase.Columns("JigyobunruiKbn")
            Me.columnJigyoKbn1 = MyBase.Columns("JigyoKbn1")
            Me.columnJigyoName1 = MyBase.Columns("JigyoName1")
            Me.columnJigyoKbn2 = MyBase.Columns("JigyoKbn2")
            Me.columnJigyoName2 = MyBase.Columns("JigyoName2")
            Me.columnJigyoKbn3 = MyBase.Columns("JigyoKbn3")
            Me.columnJigyoName3 = MyBase.Columns("JigyoName3")
            Me.columnJigyoKbn4 = MyBase.Columns("JigyoKbn4")
            Me.columnJigyoName4 = MyBase.Columns("JigyoName4")
            Me.columnJigyoKbn5 = MyBase.Columns("JigyoKbn5")
            Me.columnJigyoName5 = MyBase.Columns("JigyoName5")
            Me.columnItemName1 = MyBase.Columns("ItemName1")
            Me.columnItemNaiyo1 = MyBase.Columns("ItemNaiyo1")
            Me.columnItemName2 = MyBase.Columns("ItemName2")
            Me.columnItemNaiyo2 = MyBase.Columns("ItemNaiyo2")
            Me.columnItemName3 = MyBase.Columns("ItemName3")
            Me.columnItemNaiyo3 = MyBase.Columns("ItemNaiyo3")
            Me.columnItemName4 = MyBase.Columns("ItemName4")
            Me.columnItemNaiyo4 = MyBase.Columns("ItemNaiyo4")
            Me.columnItemName5 = MyBase.Columns("ItemName5")
            Me.columnItemNaiyo5 = MyBase.Columns("ItemNaiyo5")
            Me.columnItemName6 = MyBase.Columns("ItemName6")
            Me.columnItemNaiyo6 = MyBase.Columns("ItemNaiyo6")
            Me.columnNewYearsDayAddress1 = MyBase.Columns("NewYearsDayAddress1")
            Me.columnNewYearsDayAddress2 = MyBase.Columns("NewYearsDayAddress2")
            Me.columnShinkokushoShuruiKbn = MyBase.Columns("ShinkokushoShuruiKbn")
            Me.columnAoiroSpecialKojoKbn = MyBase.Columns("AoiroSpecialKojoKbn")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnSeibetsu = MyBase.Columns("Seibetsu")
            Me.columnSetainushiName = MyBase.Columns("SetainushiName")
            Me.columnTsudukigara = MyBase.Columns("Tsudukigara")
            Me.columnKanyuGroupName = MyBase.Columns("KanyuGroupName")
            Me.columnShinkokushoSofuKbn = MyBase.Columns("ShinkokushoSofuKbn")
            Me.columnZeirishiho30Jo = MyBase.Columns("Zeirishiho30Jo")
            Me.columnZeirishiho33Jo2 = MyBase.Columns("Zeirishiho33Jo2")
            Me.columnShikibetsuNumber = MyBase.Columns("ShikibetsuNumber")
            Me.columnRiyoshaID = MyBase.Columns("RiyoshaID")
            Me.columnJunzuruWariai = MyBase.Columns("JunzuruWariai")
            Me.columnJigyoKbn6 = MyBase.Columns("JigyoKbn6")
            Me.columnJigyoName6 = MyBase.Columns("JigyoName6")
            Me.columnHojinNumber = MyBase.Columns("HojinNumber")
            Me.columnNumberID = MyBase.Columns("NumberID")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class

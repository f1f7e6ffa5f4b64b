Option Strict Off
Option Explicit On

Partial Public Class NkyGensenData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class M_NkyGensenDataTable
        Inherits Global.System.Data.TypedTableBase(Of M_NkyGensenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnShubetsuOver = MyBase.Columns("ShubetsuOver")
            Me.columnShubetsuUnder = MyBase.Columns("ShubetsuUnder")
            Me.columnShiharaiKingakuUchi = MyBase.Columns("ShiharaiKingakuUchi")
            Me.columnShiharaiKingaku = MyBase.Columns("ShiharaiKingaku")
            Me.columnShiharaiKingakuKbn = MyBase.Columns("ShiharaiKingakuKbn")
            Me.columnShotokuKojogoKingaku = MyBase.Columns("ShotokuKojogoKingaku")
            Me.columnShotokuKojoTotal = MyBase.Columns("ShotokuKojoTotal")
            Me.columnGensenChoshuZeiUchi = MyBase.Columns("GensenChoshuZeiUchi")
            Me.columnSanshutsuShotokuzeigaku = MyBase.Columns("SanshutsuShotokuzeigaku")
            Me.columnNenchoNenzeigaku = MyBase.Columns("NenchoNenzeigaku")
            Me.columnGensenChoshuZei = MyBase.Columns("GensenChoshuZei")
            Me.columnZeigakuTotal = MyBase.Columns("ZeigakuTotal")
            Me.columnSashihikiKafusokugaku = MyBase.Columns("SashihikiKafusokugaku")
            Me.columnKojoTaishoHaigushaUmu = MyBase.Columns("KojoTaishoHaigushaUmu")
            Me.columnHaiTokubetsuKojo = MyBase.Columns("HaiTokubetsuKojo")
            Me.columnFuyoTokuteiSu = MyBase.Columns("FuyoTokuteiSu")
            Me.columnFuyoTokuteiSuJu = MyBase.Columns("FuyoTokuteiSuJu")
            Me.columnFuyoRojinSuUchi = MyBase.Columns("FuyoRojinSuUchi")
            Me.columnFuyoRojinSu = MyBase.Columns("FuyoRojinSu")
            Me.columnFuyoRojinSuJu = MyBase.Columns("FuyoRojinSuJu")
            Me.columnFuyoOtherSu = MyBase.Columns("FuyoOtherSu")
            Me.columnFuyoOtherSuJu = MyBase.Columns("FuyoOtherSuJu")
            Me.columnNenshoSu = MyBase.Columns("NenshoSu")
            Me.columnNenshoSuKbn = MyBase.Columns("NenshoSuKbn")
            Me.columnShogaiTokubetsuSuUchi = MyBase.Columns("ShogaiTokubetsuSuUchi")
            Me.columnShogaiTokubetsuSuUchiKbn = MyBase.Columns("ShogaiTokubetsuSuUchiKbn")
            Me.columnShogaiTokubetsuSu = MyBase.Columns("ShogaiTokubetsuSu")
            Me.columnShogaiTokubetsuSuKbn = MyBase.Columns("ShogaiTokubetsuSuKbn")
            Me.columnShogaiOtherSu = MyBase.Columns("ShogaiOtherSu")
            Me.columnShogaiOtherSuKbn = MyBase.Columns("ShogaiOtherSuKbn")
            Me.columnHiKyojushaSu = MyBase.Columns("HiKyojushaSu")
            Me.columnHiKyojushaSuKbn = MyBase.Columns("HiKyojushaSuKbn")
            Me.columnShakaiHokenryoUchi = MyBase.Columns("ShakaiHokenryoUchi")
            Me.columnShakaiHokenryoUchiKbn = MyBase.Columns("ShakaiHokenryoUchiKbn")
            Me.columnShakaiHokenryo = MyBase.Columns("ShakaiHokenryo")
            Me.columnShakaiHokenryoKbn = MyBase.Columns("ShakaiHokenryoKbn")
            Me.columnSeimeiHokenKojo = MyBase.Columns("SeimeiHokenKojo")
            Me.columnJishinHokenKojo = MyBase.Columns("JishinHokenKojo")
            Me.columnJutakuKariireKinTokubetsuKojo = MyBase.Columns("JutakuKariireKinTokubetsuKojo")
            Me.columnTekiyo = MyBase.Columns("Tekiyo")
            Me.columnTekiyoKbn = MyBase.Columns("TekiyoKbn")
            Me.columnTekiyoZenshoku1 = MyBase.Columns("TekiyoZenshoku1")
            Me.columnTekiyoZenshoku2 = MyBase.Columns("TekiyoZenshoku2")
            Me.columnSeimeiHokenryoNew = MyBase.Columns("SeimeiHokenryoNew")
            Me.columnSeimeiHokenryoOld = MyBase.Columns("SeimeiHokenryoOld")
            Me.columnKaigoIryoHokenryo = MyBase.Columns("KaigoIryoHokenryo")
            Me.columnKojinNenkinHokenryoNew = MyBase.Columns("KojinNenkinHokenryoNew")
            Me.columnKojinNenkinHokenryoOld = MyBase.Columns("KojinNenkinHokenryoOld")
            Me.columnJutakuKariireKinTokubetsuKojoTekiyoSu = MyBase.Columns("JutakuKariireKinTokubetsuKojoTekiyoSu")
            Me.columnJutakuKariireKinTokubetsuKojoTekiyoSuKbn = MyBase.Columns("JutakuKariireKinTokubetsuKojoTekiyoSuKbn")
            Me.columnJutakuKariireKinTokubetsuKojoKanogaku = MyBase.Columns("JutakuKariireKinTokubetsuKojoKanogaku")
            Me.columnKyojuKaishiYmd1 = MyBase.Columns("KyojuKaishiYmd1")
            Me.columnJutakuKariireKinTokuteiKbn1 = MyBase.Columns("JutakuKariireKinTokuteiKbn1")
            Me.columnJutakuKariireKinTokubetsuKojoKbn1 = MyBase.Columns("JutakuKariireKinTokubetsuKojoKbn1")
            Me.columnJutakuKariireKinNenmatsuZandaka1 = MyBase.Columns("JutakuKariireKinNenmatsuZandaka1")
            Me.columnKyojuKaishiYmd2 = MyBase.Columns("KyojuKaishiYmd2")
            Me.columnJutakuKariireKinTokuteiKbn2 = MyBase.Columns("JutakuKariireKinTokuteiKbn2")
            Me.columnJutakuKariireKinTokubetsuKojoKbn2 = MyBase.Columns("JutakuKariireKinTokubetsuKojoKbn2")
            Me.columnJutakuKariireKinNenmatsuZandaka2 = MyBase.Columns("JutakuKariireKinNenmatsuZandaka2")
            Me.columnHaiNameFurigana = MyBase.Columns("HaiNameFurigana")
            Me.columnHaiName = MyBase.Columns("HaiName")
            Me.columnHaiKokugaiFuyoKbn = MyBase.Columns("HaiKokugaiFuyoKbn")
            Me.columnHaiGokeiShotoku = MyBase.Columns("HaiGokeiShotoku")
            Me.columnKokuminNenkinHokenryo = MyBase.Columns("KokuminNenkinHokenryo")
            Me.columnKyuChokiSongaiHokenryo = MyBase.Columns("KyuChokiSongaiHokenryo")
            Me.columnMiseinenKbn = MyBase.Columns("MiseinenKbn")
            Me.columnForeignKbn = MyBase.Columns("ForeignKbn")
            Me.columnShiboTaishokuKbn = MyBase.Columns("ShiboTaishokuKbn")
            Me.columnSaigaishaKbn = MyBase.Columns("SaigaishaKbn")
            Me.columnShushokuKbn = MyBase.Columns("ShushokuKbn")
            Me.columnTaishokuKbn = MyBase.Columns("TaishokuKbn")
            Me.columnShushokuYmd = MyBase.Columns("ShushokuYmd")
            Me.columnTaishokuYmd = MyBase.Columns("TaishokuYmd")
            Me.columnPrtGakuseiKbn = MyBase.Columns("PrtGakuseiKbn")
            Me.columnPrtKafuKbn = MyBase.Columns("PrtKafuKbn")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnJimushoID = New Global.System.Data.DataColumn("JimushoID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJimushoID)
            Me.columnNaibuID = New Global.System.Data.DataColumn("NaibuID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNaibuID)
            Me.columnKanriID = New Global.System.Data.DataColumn("KanriID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKanriID)
            Me.columnShubetsuOver = New Global.System.Data.DataColumn("ShubetsuOver", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShubetsuOver)
            Me.columnShubetsuUnder = New Global.System.Data.DataColumn("ShubetsuUnder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShubetsuUnder)
            Me.columnShiharaiKingakuUchi = New Global.System.Data.DataColumn("ShiharaiKingakuUchi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKingakuUchi)
            Me.columnShiharaiKingaku = New Global.System.Data.DataColumn("ShiharaiKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKingaku)
            Me.columnShiharaiKingakuKbn = New Global.System.Data.DataColumn("ShiharaiKingakuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiharaiKingakuKbn)
            Me.columnShotokuKojogoKingaku = New Global.System.Data.DataColumn("ShotokuKojogoKingaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuKojogoKingaku)
            Me.columnShotokuKojoTotal = New Global.System.Data.DataColumn("ShotokuKojoTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShotokuKojoTotal)
            Me.columnGensenChoshuZeiUchi = New Global.System.Data.DataColumn("GensenChoshuZeiUchi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenChoshuZeiUchi)
            Me.columnSanshutsuShotokuzeigaku = New Global.System.Data.DataColumn("SanshutsuShotokuzeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSanshutsuShotokuzeigaku)
            Me.columnNenchoNenzeigaku = New Global.System.Data.DataColumn("NenchoNenzeigaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenchoNenzeigaku)
            Me.columnGensenChoshuZei = New Global.System.Data.DataColumn("GensenChoshuZei", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGensenChoshuZei)
            Me.columnZeigakuTotal = New Global.System.Data.DataColumn("ZeigakuTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZeigakuTotal)
            Me.columnSashihikiKafusokugaku = New Global.System.Data.DataColumn("SashihikiKafusokugaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSashihikiKafusokugaku)
            Me.columnKojoTaishoHaigushaUmu = New Global.System.Data.DataColumn("KojoTaishoHaigushaUmu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojoTaishoHaigushaUmu)
            Me.columnHaiTokubetsuKojo = New Global.System.Data.DataColumn("HaiTokubetsuKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiTokubetsuKojo)
            Me.columnFuyoTokuteiSu = New Global.System.Data.DataColumn("FuyoTokuteiSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteiSu)
            Me.columnFuyoTokuteiSuJu = New Global.System.Data.DataColumn("FuyoTokuteiSuJu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoTokuteiSuJu)
            Me.columnFuyoRojinSuUchi = New Global.System.Data.DataColumn("FuyoRojinSuUchi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRojinSuUchi)
            Me.columnFuyoRojinSu = New Global.System.Data.DataColumn("FuyoRojinSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRojinSu)
            Me.columnFuyoRojinSuJu = New Global.System.Data.DataColumn("FuyoRojinSuJu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoRojinSuJu)
            Me.columnFuyoOtherSu = New Global.System.Data.DataColumn("FuyoOtherSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoOtherSu)
            Me.columnFuyoOtherSuJu = New Global.System.Data.DataColumn("FuyoOtherSuJu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFuyoOtherSuJu)
            Me.columnNenshoSu = New Global.System.Data.DataColumn("NenshoSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenshoSu)
            Me.columnNenshoSuKbn = New Global.System.Data.DataColumn("NenshoSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNenshoSuKbn)
            Me.columnShogaiTokubetsuSuUchi = New Global.System.Data.DataColumn("ShogaiTokubetsuSuUchi", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiTokubetsuSuUchi)
            Me.columnShogaiTokubetsuSuUchiKbn = New Global.System.Data.DataColumn("ShogaiTokubetsuSuUchiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiTokubetsuSuUchiKbn)
            Me.columnShogaiTokubetsuSu = New Global.System.Data.DataColumn("ShogaiTokubetsuSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiTokubetsuSu)
            Me.columnShogaiTokubetsuSuKbn = New Global.System.Data.DataColumn("ShogaiTokubetsuSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiTokubetsuSuKbn)
            Me.columnShogaiOtherSu = New Global.System.Data.DataColumn("ShogaiOtherSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiOtherSu)
            Me.columnShogaiOtherSuKbn = New Global.System.Data.DataColumn("ShogaiOtherSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShogaiOtherSuKbn)
            Me.columnHiKyojushaSu = New Global.System.Data.DataColumn("HiKyojushaSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiKyojushaSu)
            Me.columnHiKyojushaSuKbn = New Global.System.Data.DataColumn("HiKyojushaSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHiKyojushaSuKbn)
            Me.columnShakaiHokenryoUchi = New Global.System.Data.DataColumn("ShakaiHokenryoUchi", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShakaiHokenryoUchi)
            Me.columnShakaiHokenryoUchiKbn = New Global.System.Data.DataColumn("ShakaiHokenryoUchiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShakaiHokenryoUchiKbn)
            Me.columnShakaiHokenryo = New Global.System.Data.DataColumn("ShakaiHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShakaiHokenryo)
            Me.columnShakaiHokenryoKbn = New Global.System.Data.DataColumn("ShakaiHokenryoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShakaiHokenryoKbn)
            Me.columnSeimeiHokenKojo = New Global.System.Data.DataColumn("SeimeiHokenKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeimeiHokenKojo)
            Me.columnJishinHokenKojo = New Global.System.Data.DataColumn("JishinHokenKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJishinHokenKojo)
            Me.columnJutakuKariireKinTokubetsuKojo = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojo)
            Me.columnTekiyo = New Global.System.Data.DataColumn("Tekiyo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyo)
            Me.columnTekiyoKbn = New Global.System.Data.DataColumn("TekiyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyoKbn)
            Me.columnTekiyoZenshoku1 = New Global.System.Data.DataColumn("TekiyoZenshoku1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyoZenshoku1)
            Me.columnTekiyoZenshoku2 = New Global.System.Data.DataColumn("TekiyoZenshoku2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTekiyoZenshoku2)
            Me.columnSeimeiHokenryoNew = New Global.System.Data.DataColumn("SeimeiHokenryoNew", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeimeiHokenryoNew)
            Me.columnSeimeiHokenryoOld = New Global.System.Data.DataColumn("SeimeiHokenryoOld", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeimeiHokenryoOld)
            Me.columnKaigoIryoHokenryo = New Global.System.Data.DataColumn("KaigoIryoHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaigoIryoHokenryo)
            Me.columnKojinNenkinHokenryoNew = New Global.System.Data.DataColumn("KojinNenkinHokenryoNew", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojinNenkinHokenryoNew)
            Me.columnKojinNenkinHokenryoOld = New Global.System.Data.DataColumn("KojinNenkinHokenryoOld", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKojinNenkinHokenryoOld)
            Me.columnJutakuKariireKinTokubetsuKojoTekiyoSu = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojoTekiyoSu", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojoTekiyoSu)
            Me.columnJutakuKariireKinTokubetsuKojoTekiyoSuKbn = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojoTekiyoSuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojoTekiyoSuKbn)
            Me.columnJutakuKariireKinTokubetsuKojoKanogaku = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojoKanogaku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojoKanogaku)
            Me.columnKyojuKaishiYmd1 = New Global.System.Data.DataColumn("KyojuKaishiYmd1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyojuKaishiYmd1)
            Me.columnJutakuKariireKinTokuteiKbn1 = New Global.System.Data.DataColumn("JutakuKariireKinTokuteiKbn1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokuteiKbn1)
            Me.columnJutakuKariireKinTokubetsuKojoKbn1 = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojoKbn1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojoKbn1)
            Me.columnJutakuKariireKinNenmatsuZandaka1 = New Global.System.Data.DataColumn("JutakuKariireKinNenmatsuZandaka1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinNenmatsuZandaka1)
            Me.columnKyojuKaishiYmd2 = New Global.System.Data.DataColumn("KyojuKaishiYmd2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyojuKaishiYmd2)
            Me.columnJutakuKariireKinTokuteiKbn2 = New Global.System.Data.DataColumn("JutakuKariireKinTokuteiKbn2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokuteiKbn2)
            Me.columnJutakuKariireKinTokubetsuKojoKbn2 = New Global.System.Data.DataColumn("JutakuKariireKinTokubetsuKojoKbn2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinTokubetsuKojoKbn2)
            Me.columnJutakuKariireKinNenmatsuZandaka2 = New Global.System.Data.DataColumn("JutakuKariireKinNenmatsuZandaka2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJutakuKariireKinNenmatsuZandaka2)
            Me.columnHaiNameFurigana = New Global.System.Data.DataColumn("HaiNameFurigana", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiNameFurigana)
            Me.columnHaiName = New Global.System.Data.DataColumn("HaiName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiName)
            Me.columnHaiKokugaiFuyoKbn = New Global.System.Data.DataColumn("HaiKokugaiFuyoKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiKokugaiFuyoKbn)
            Me.columnHaiGokeiShotoku = New Global.System.Data.DataColumn("HaiGokeiShotoku", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHaiGokeiShotoku)
            Me.columnKokuminNenkinHokenryo = New Global.System.Data.DataColumn("KokuminNenkinHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKokuminNenkinHokenryo)
            Me.columnKyuChokiSongaiHokenryo = New Global.System.Data.DataColumn("KyuChokiSongaiHokenryo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKyuChokiSongaiHokenryo)
            Me.columnMiseinenKbn = New Global.System.Data.DataColumn("MiseinenKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMiseinenKbn)
            Me.columnForeignKbn = New Global.System.Data.DataColumn("ForeignKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnForeignKbn)
            Me.columnShiboTaishokuKbn = New Global.System.Data.DataColumn("ShiboTaishokuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShiboTaishokuKbn)
            Me.columnSaigaishaKbn = New Global.System.Data.DataColumn("SaigaishaKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSaigaishaKbn)
            Me.columnShushokuKbn = New Global.System.Data.DataColumn("ShushokuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShushokuKbn)
            Me.columnTaishokuKbn = New Global.System.Data.DataColumn("TaishokuKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuKbn)
            Me.columnShushokuYmd = New Global.System.Data.DataColumn("ShushokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShushokuYmd)
            Me.columnTaishokuYmd = New Global.System.Data.DataColumn("TaishokuYmd", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaishokuYmd)
            Me.columnPrtGakuseiKbn = New Global.System.Data.DataColumn("PrtGakuseiKbn", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrtGakuseiKbn)
            Me.columnPrtKafuKbn = New Global.System.Data.DataColumn("PrtKafuKbn", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrtKafuKbn)
            Me.columnRowVersion = New Global.System.Data.DataColumn("RowVersion", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRowVersion)
            Me.columnLastUpdateUserID = New Global.System.Data.DataColumn("LastUpdateUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateUserID)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnJimushoID, Me.columnNaibuID, Me.columnKanriID}, true))
            Me.columnJimushoID.AllowDBNull = false
            Me.columnNaibuID.AllowDBNull = false
            Me.columnKanriID.AllowDBNull = false
            Me.CaseSensitive = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewM_NkyGensenRow() As M_NkyGensenRow
            Return CType(Me.NewRow,M_NkyGensenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New M_NkyGensenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(M_NkyGensenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.M_NkyGensenRowChangedEvent) Is Nothing) Then
                RaiseEvent M_NkyGensenRowChanged(Me, New M_NkyGensenRowChangeEvent(CType(e.Row,M_NkyGensenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.M_NkyGensenRowChangingEvent) Is Nothing) Then
                RaiseEvent M_NkyGensenRowChanging(Me, New M_NkyGensenRowChangeEvent(CType(e.Row,M_NkyGensenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.M_NkyGensenRowDeletedEvent) Is Nothing) Then
                RaiseEvent M_NkyGensenRowDeleted(Me, New M_NkyGensenRowChangeEvent(CType(e.Row,M_NkyGensenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.M_NkyGensenRowDeletingEvent) Is Nothing) Then
                RaiseEvent M_NkyGensenRowDeleting(Me, New M_NkyGensenRowChangeEvent(CType(e.Row,M_NkyGensenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveM_NkyGensenRow(ByVal row As M_NkyGensenRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class

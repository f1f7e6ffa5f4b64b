Partial Class frmNkyGensenInput
    Inherits frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyGensenInput))
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlMain = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtHaiTokubetsuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.chkSaigaishaKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkShiboTaishokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkForeignKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.JalnorexLine54 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine53 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine52 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine51 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine50 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYen20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKyuChokiSongaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKokuminNenkinHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtHaiGokeiShotoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblKyuChokiSongaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKokuminNenkinHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHaiGokeiShotoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSaigaishaKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiboTaishokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblForeignKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine49 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtKyojuKaishiYmd2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLine48 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine47 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine46 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine45 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtJutakuKariireKinNenmatsuZandaka2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.chkJutakuKariireKinTokuteiKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.cboJutakuKariireKinTokubetsuKojoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblJutakuKariireKinTokubetsuKojoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJutakuKariireKinNenmatsuZandaka1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.chkJutakuKariireKinTokuteiKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.cboJutakuKariireKinTokubetsuKojoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblJutakuKariireKinTokubetsuKojoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKyojuKaishiYmd1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblJutakuKariireKinNenmatsuZandaka = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJutakuKariireKinTokubetsuKojoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKyojuKaishiYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine44 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine37 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJutakuKariireKin4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJutakuKariireKin3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJutakuKariireKin2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJutakuKariireKin1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine43 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine42 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine41 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYen15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKojinNenkinHokenryoOld = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKojinNenkinHokenryoNew = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKaigoIryoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSeimeiHokenryoOld = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine40 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYen11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSeimeiHokenryoNew = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblKojinNenkinHokenryoOld = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKojinNenkinHokenryoNew = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaigoIryoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeimeiHokenryoOld = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeimeiHokenryoNew = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine39 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine38 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblSeimeiHokenryo3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeimeiHokenryo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeimeiHokenryo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.JalnorexLine33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTekiyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultMultiLineTextBox()
        Me.btnZenshoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblTekiyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblUchi5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnUchiwake = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.JalnorexLine32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtShakaiHokenryoUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtJutakuKariireKinTokubetsuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYen8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJishinHokenKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSeimeiHokenKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShakaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.JalnorexLine31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJutakuKariireKinTokubetsuKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJishinHokenKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeimeiHokenKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShakaiHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYen5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtGensenChoshuZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblUchi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtGensenChoshuZeiUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShotokuKojoTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShotokuKojogoKingaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYen1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblUchi1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShiharaiKingaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtShiharaiKingakuUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtShubetsuUnder = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShubetsuOver = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblNin = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtHiKyojushaSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblHiKyojushaSu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHiKyojushaSu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtNenshoSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblUchi4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShogaiOtherSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShogaiTokubetsuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShogaiSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNenshoSu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNenshoSu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJu3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtFuyoOtherSuJu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblFuyoOtherSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblUchi3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFuyoRojinSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFuyoTokuteiSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFuyoSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHaiTokubetsuKojo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHaiTokubetsuKojo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKojoTaishoHaigushaUmu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKojoTaishoHaigushaUmu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShogaiOtherSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtShogaiTokubetsuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtShogaiTokubetsuSuUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtFuyoOtherSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFuyoRojinSuJu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFuyoRojinSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFuyoRojinSuUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFuyoTokuteiSuJu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFuyoTokuteiSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKojoTaishoHaigushaUmu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblGensenChoshuZeiUchi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShotokuKojoTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShotokuKojogoKingaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaiKingaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShubetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShotokuYoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.txtHaiTokubetsuKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaigaishaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShiboTaishokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForeignKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuChokiSongaiHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKokuminNenkinHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHaiGokeiShotoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJutakuKariireKinNenmatsuZandaka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJutakuKariireKinTokuteiKbn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJutakuKariireKinTokubetsuKojoKbn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJutakuKariireKinNenmatsuZandaka1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJutakuKariireKinTokuteiKbn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJutakuKariireKinTokubetsuKojoKbn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojinNenkinHokenryoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojinNenkinHokenryoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKaigoIryoHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeimeiHokenryoOld, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeimeiHokenryoNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojoKanogaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakaiHokenryoUchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJishinHokenKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeimeiHokenKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakaiHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGensenChoshuZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGensenChoshuZeiUchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShotokuKojoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShotokuKojogoKingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShiharaiKingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShiharaiKingakuUchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShubetsuUnder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShubetsuOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHiKyojushaSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNenshoSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoOtherSuJu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShogaiOtherSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShogaiTokubetsuSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShogaiTokubetsuSuUchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoOtherSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoRojinSuJu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoRojinSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoRojinSuUchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoTokuteiSuJu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoTokuteiSu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoTaishoHaigushaUmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F6KeyText = "年調情報"
        Me.uclBaseFunction.F7KeyText = "次社員"
        Me.uclBaseFunction.F8KeyText = "前社員"
        Me.uclBaseFunction.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 1
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat3D
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(164, 42)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.PreviousField})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 2
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance44
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(148, 42)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 502
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance45
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(69, 42)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 501
        Me.lblShainCode.Text = "社員コード"
        '
        'lblShainName
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance46
        Me.lblShainName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(226, 42)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(409, 24)
        Me.lblShainName.TabIndex = 504
        Me.lblShainName.Text = "社員名称(部課名)"
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtHaiTokubetsuKojo)
        Me.pnlMain.Controls.Add(Me.chkSaigaishaKbn)
        Me.pnlMain.Controls.Add(Me.chkShiboTaishokuKbn)
        Me.pnlMain.Controls.Add(Me.chkForeignKbn)
        Me.pnlMain.Controls.Add(Me.JalnorexLine54)
        Me.pnlMain.Controls.Add(Me.JalnorexLine53)
        Me.pnlMain.Controls.Add(Me.JalnorexLine52)
        Me.pnlMain.Controls.Add(Me.JalnorexLine51)
        Me.pnlMain.Controls.Add(Me.JalnorexLine50)
        Me.pnlMain.Controls.Add(Me.lblYen20)
        Me.pnlMain.Controls.Add(Me.txtKyuChokiSongaiHokenryo)
        Me.pnlMain.Controls.Add(Me.lblYen19)
        Me.pnlMain.Controls.Add(Me.txtKokuminNenkinHokenryo)
        Me.pnlMain.Controls.Add(Me.lblYen18)
        Me.pnlMain.Controls.Add(Me.txtHaiGokeiShotoku)
        Me.pnlMain.Controls.Add(Me.lblKyuChokiSongaiHokenryo)
        Me.pnlMain.Controls.Add(Me.lblKokuminNenkinHokenryo)
        Me.pnlMain.Controls.Add(Me.lblHaiGokeiShotoku)
        Me.pnlMain.Controls.Add(Me.lblSaigaishaKbn)
        Me.pnlMain.Controls.Add(Me.lblShiboTaishokuKbn)
        Me.pnlMain.Controls.Add(Me.lblForeignKbn)
        Me.pnlMain.Controls.Add(Me.JalnorexLine49)
        Me.pnlMain.Controls.Add(Me.txtKyojuKaishiYmd2)
        Me.pnlMain.Controls.Add(Me.JalnorexLine48)
        Me.pnlMain.Controls.Add(Me.JalnorexLine47)
        Me.pnlMain.Controls.Add(Me.JalnorexLine46)
        Me.pnlMain.Controls.Add(Me.JalnorexLine45)
        Me.pnlMain.Controls.Add(Me.txtJutakuKariireKinNenmatsuZandaka2)
        Me.pnlMain.Controls.Add(Me.lblYen17)
        Me.pnlMain.Controls.Add(Me.chkJutakuKariireKinTokuteiKbn2)
        Me.pnlMain.Controls.Add(Me.cboJutakuKariireKinTokubetsuKojoKbn2)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojoKbn2)
        Me.pnlMain.Controls.Add(Me.txtJutakuKariireKinNenmatsuZandaka1)
        Me.pnlMain.Controls.Add(Me.lblYen16)
        Me.pnlMain.Controls.Add(Me.chkJutakuKariireKinTokuteiKbn1)
        Me.pnlMain.Controls.Add(Me.cboJutakuKariireKinTokubetsuKojoKbn1)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojoKbn1)
        Me.pnlMain.Controls.Add(Me.txtKyojuKaishiYmd1)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinNenmatsuZandaka)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojoKbn)
        Me.pnlMain.Controls.Add(Me.lblKyojuKaishiYmd)
        Me.pnlMain.Controls.Add(Me.JalnorexLine44)
        Me.pnlMain.Controls.Add(Me.JalnorexLine37)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKin4)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKin3)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKin2)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKin1)
        Me.pnlMain.Controls.Add(Me.JalnorexLine43)
        Me.pnlMain.Controls.Add(Me.JalnorexLine42)
        Me.pnlMain.Controls.Add(Me.JalnorexLine41)
        Me.pnlMain.Controls.Add(Me.lblYen15)
        Me.pnlMain.Controls.Add(Me.txtKojinNenkinHokenryoOld)
        Me.pnlMain.Controls.Add(Me.lblYen14)
        Me.pnlMain.Controls.Add(Me.txtKojinNenkinHokenryoNew)
        Me.pnlMain.Controls.Add(Me.lblYen13)
        Me.pnlMain.Controls.Add(Me.txtKaigoIryoHokenryo)
        Me.pnlMain.Controls.Add(Me.lblYen12)
        Me.pnlMain.Controls.Add(Me.txtSeimeiHokenryoOld)
        Me.pnlMain.Controls.Add(Me.JalnorexLine40)
        Me.pnlMain.Controls.Add(Me.lblYen11)
        Me.pnlMain.Controls.Add(Me.txtSeimeiHokenryoNew)
        Me.pnlMain.Controls.Add(Me.lblKojinNenkinHokenryoOld)
        Me.pnlMain.Controls.Add(Me.lblKojinNenkinHokenryoNew)
        Me.pnlMain.Controls.Add(Me.lblKaigoIryoHokenryo)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenryoOld)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenryoNew)
        Me.pnlMain.Controls.Add(Me.JalnorexLine39)
        Me.pnlMain.Controls.Add(Me.JalnorexLine38)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenryo3)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenryo2)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenryo1)
        Me.pnlMain.Controls.Add(Me.JalnorexLine36)
        Me.pnlMain.Controls.Add(Me.JalnorexLine35)
        Me.pnlMain.Controls.Add(Me.txtJutakuKariireKinTokubetsuKojoKanogaku)
        Me.pnlMain.Controls.Add(Me.lblYen10)
        Me.pnlMain.Controls.Add(Me.JalnorexLine34)
        Me.pnlMain.Controls.Add(Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu)
        Me.pnlMain.Controls.Add(Me.JalnorexLine33)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu)
        Me.pnlMain.Controls.Add(Me.txtTekiyo)
        Me.pnlMain.Controls.Add(Me.btnZenshoku)
        Me.pnlMain.Controls.Add(Me.lblTekiyo)
        Me.pnlMain.Controls.Add(Me.lblUchi5)
        Me.pnlMain.Controls.Add(Me.btnUchiwake)
        Me.pnlMain.Controls.Add(Me.JalnorexLine32)
        Me.pnlMain.Controls.Add(Me.txtShakaiHokenryoUchi)
        Me.pnlMain.Controls.Add(Me.txtJutakuKariireKinTokubetsuKojo)
        Me.pnlMain.Controls.Add(Me.lblYen9)
        Me.pnlMain.Controls.Add(Me.lblYen8)
        Me.pnlMain.Controls.Add(Me.txtJishinHokenKojo)
        Me.pnlMain.Controls.Add(Me.lblYen7)
        Me.pnlMain.Controls.Add(Me.txtSeimeiHokenKojo)
        Me.pnlMain.Controls.Add(Me.lblYen6)
        Me.pnlMain.Controls.Add(Me.txtShakaiHokenryo)
        Me.pnlMain.Controls.Add(Me.JalnorexLine31)
        Me.pnlMain.Controls.Add(Me.JalnorexLine30)
        Me.pnlMain.Controls.Add(Me.JalnorexLine29)
        Me.pnlMain.Controls.Add(Me.JalnorexLine28)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojo)
        Me.pnlMain.Controls.Add(Me.lblJishinHokenKojo)
        Me.pnlMain.Controls.Add(Me.lblSeimeiHokenKojo)
        Me.pnlMain.Controls.Add(Me.lblShakaiHokenryo)
        Me.pnlMain.Controls.Add(Me.JalnorexLine26)
        Me.pnlMain.Controls.Add(Me.JalnorexLine25)
        Me.pnlMain.Controls.Add(Me.JalnorexLine24)
        Me.pnlMain.Controls.Add(Me.JalnorexLine23)
        Me.pnlMain.Controls.Add(Me.JalnorexLine22)
        Me.pnlMain.Controls.Add(Me.JalnorexLine20)
        Me.pnlMain.Controls.Add(Me.JalnorexLine19)
        Me.pnlMain.Controls.Add(Me.JalnorexLine18)
        Me.pnlMain.Controls.Add(Me.JalnorexLine17)
        Me.pnlMain.Controls.Add(Me.JalnorexLine16)
        Me.pnlMain.Controls.Add(Me.JalnorexLine15)
        Me.pnlMain.Controls.Add(Me.JalnorexLine14)
        Me.pnlMain.Controls.Add(Me.JalnorexLine13)
        Me.pnlMain.Controls.Add(Me.JalnorexLine12)
        Me.pnlMain.Controls.Add(Me.JalnorexLine11)
        Me.pnlMain.Controls.Add(Me.lblYen5)
        Me.pnlMain.Controls.Add(Me.JalnorexLine10)
        Me.pnlMain.Controls.Add(Me.JalnorexLine9)
        Me.pnlMain.Controls.Add(Me.JalnorexLine8)
        Me.pnlMain.Controls.Add(Me.JalnorexLine7)
        Me.pnlMain.Controls.Add(Me.JalnorexLine6)
        Me.pnlMain.Controls.Add(Me.txtGensenChoshuZei)
        Me.pnlMain.Controls.Add(Me.lblYen4)
        Me.pnlMain.Controls.Add(Me.lblUchi2)
        Me.pnlMain.Controls.Add(Me.txtGensenChoshuZeiUchi)
        Me.pnlMain.Controls.Add(Me.lblYen3)
        Me.pnlMain.Controls.Add(Me.txtShotokuKojoTotal)
        Me.pnlMain.Controls.Add(Me.lblYen2)
        Me.pnlMain.Controls.Add(Me.txtShotokuKojogoKingaku)
        Me.pnlMain.Controls.Add(Me.lblYen1)
        Me.pnlMain.Controls.Add(Me.lblUchi1)
        Me.pnlMain.Controls.Add(Me.txtShiharaiKingaku)
        Me.pnlMain.Controls.Add(Me.txtShiharaiKingakuUchi)
        Me.pnlMain.Controls.Add(Me.JalnorexLine5)
        Me.pnlMain.Controls.Add(Me.JalnorexLine4)
        Me.pnlMain.Controls.Add(Me.JalnorexLine3)
        Me.pnlMain.Controls.Add(Me.JalnorexLine1)
        Me.pnlMain.Controls.Add(Me.txtShubetsuUnder)
        Me.pnlMain.Controls.Add(Me.txtShubetsuOver)
        Me.pnlMain.Controls.Add(Me.lblNin)
        Me.pnlMain.Controls.Add(Me.txtHiKyojushaSu)
        Me.pnlMain.Controls.Add(Me.lblHiKyojushaSu2)
        Me.pnlMain.Controls.Add(Me.lblHiKyojushaSu1)
        Me.pnlMain.Controls.Add(Me.txtNenshoSu)
        Me.pnlMain.Controls.Add(Me.lblUchi4)
        Me.pnlMain.Controls.Add(Me.lblShogaiOtherSu)
        Me.pnlMain.Controls.Add(Me.lblShogaiTokubetsuSu)
        Me.pnlMain.Controls.Add(Me.lblShogaiSu)
        Me.pnlMain.Controls.Add(Me.lblNenshoSu2)
        Me.pnlMain.Controls.Add(Me.lblNenshoSu1)
        Me.pnlMain.Controls.Add(Me.lblJu3)
        Me.pnlMain.Controls.Add(Me.txtFuyoOtherSuJu)
        Me.pnlMain.Controls.Add(Me.lblFuyoOtherSu)
        Me.pnlMain.Controls.Add(Me.lblJu2)
        Me.pnlMain.Controls.Add(Me.lblUchi3)
        Me.pnlMain.Controls.Add(Me.lblFuyoRojinSu)
        Me.pnlMain.Controls.Add(Me.lblJu1)
        Me.pnlMain.Controls.Add(Me.lblFuyoTokuteiSu)
        Me.pnlMain.Controls.Add(Me.lblFuyoSu)
        Me.pnlMain.Controls.Add(Me.lblHaiTokubetsuKojo2)
        Me.pnlMain.Controls.Add(Me.lblHaiTokubetsuKojo1)
        Me.pnlMain.Controls.Add(Me.lblKojoTaishoHaigushaUmu2)
        Me.pnlMain.Controls.Add(Me.lblKojoTaishoHaigushaUmu1)
        Me.pnlMain.Controls.Add(Me.txtShogaiOtherSu)
        Me.pnlMain.Controls.Add(Me.txtShogaiTokubetsuSu)
        Me.pnlMain.Controls.Add(Me.txtShogaiTokubetsuSuUchi)
        Me.pnlMain.Controls.Add(Me.txtFuyoOtherSu)
        Me.pnlMain.Controls.Add(Me.txtFuyoRojinSuJu)
        Me.pnlMain.Controls.Add(Me.txtFuyoRojinSu)
        Me.pnlMain.Controls.Add(Me.txtFuyoRojinSuUchi)
        Me.pnlMain.Controls.Add(Me.txtFuyoTokuteiSuJu)
        Me.pnlMain.Controls.Add(Me.txtFuyoTokuteiSu)
        Me.pnlMain.Controls.Add(Me.txtKojoTaishoHaigushaUmu)
        Me.pnlMain.Controls.Add(Me.lblGensenChoshuZeiUchi)
        Me.pnlMain.Controls.Add(Me.lblShotokuKojoTotal)
        Me.pnlMain.Controls.Add(Me.lblShotokuKojogoKingaku)
        Me.pnlMain.Controls.Add(Me.lblShiharaiKingaku)
        Me.pnlMain.Controls.Add(Me.lblShubetsu)
        Me.pnlMain.Controls.Add(Me.JalnorexLine2)
        Me.pnlMain.Controls.Add(Me.JalnorexLine21)
        Me.pnlMain.Controls.Add(Me.JalnorexLine27)
        Me.pnlMain.Controls.Add(Me.lblJutakuKariireKinTokubetsuKojoKanogaku)
        Me.pnlMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(60, 72)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(900, 480)
        Me.pnlMain.TabIndex = 0
        '
        'txtHaiTokubetsuKojo
        '
        Me.txtHaiTokubetsuKojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHaiTokubetsuKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHaiTokubetsuKojo.ClearAction = GrapeCity.Win.Input.ClearAction.ClearNull
        Me.txtHaiTokubetsuKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtHaiTokubetsuKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiTokubetsuKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtHaiTokubetsuKojo.Location = New System.Drawing.Point(142, 128)
        Me.txtHaiTokubetsuKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtHaiTokubetsuKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtHaiTokubetsuKojo.Name = "txtHaiTokubetsuKojo"
        Me.txtHaiTokubetsuKojo.ReadOnly = True
        Me.txtHaiTokubetsuKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.PreviousField})
        Me.txtHaiTokubetsuKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtHaiTokubetsuKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiTokubetsuKojo.TabIndex = 9
        Me.txtHaiTokubetsuKojo.TabStop = False
        Me.txtHaiTokubetsuKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHaiTokubetsuKojo.Value = Nothing
        '
        'chkSaigaishaKbn
        '
        Me.chkSaigaishaKbn.Location = New System.Drawing.Point(310, 455)
        Me.chkSaigaishaKbn.Name = "chkSaigaishaKbn"
        Me.chkSaigaishaKbn.Size = New System.Drawing.Size(20, 20)
        Me.chkSaigaishaKbn.TabIndex = 46
        '
        'chkShiboTaishokuKbn
        '
        Me.chkShiboTaishokuKbn.Location = New System.Drawing.Point(188, 455)
        Me.chkShiboTaishokuKbn.Name = "chkShiboTaishokuKbn"
        Me.chkShiboTaishokuKbn.Size = New System.Drawing.Size(20, 20)
        Me.chkShiboTaishokuKbn.TabIndex = 45
        '
        'chkForeignKbn
        '
        Me.chkForeignKbn.Location = New System.Drawing.Point(56, 455)
        Me.chkForeignKbn.Name = "chkForeignKbn"
        Me.chkForeignKbn.Size = New System.Drawing.Size(20, 20)
        Me.chkForeignKbn.TabIndex = 44
        '
        'JalnorexLine54
        '
        Me.JalnorexLine54.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine54.Location = New System.Drawing.Point(256, 425)
        Me.JalnorexLine54.Name = "JalnorexLine54"
        Me.JalnorexLine54.Size = New System.Drawing.Size(1, 55)
        Me.JalnorexLine54.TabIndex = 683
        Me.JalnorexLine54.TabStop = False
        '
        'JalnorexLine53
        '
        Me.JalnorexLine53.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine53.Location = New System.Drawing.Point(128, 425)
        Me.JalnorexLine53.Name = "JalnorexLine53"
        Me.JalnorexLine53.Size = New System.Drawing.Size(1, 55)
        Me.JalnorexLine53.TabIndex = 682
        Me.JalnorexLine53.TabStop = False
        '
        'JalnorexLine52
        '
        Me.JalnorexLine52.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine52.Location = New System.Drawing.Point(550, 425)
        Me.JalnorexLine52.Name = "JalnorexLine52"
        Me.JalnorexLine52.Size = New System.Drawing.Size(1, 55)
        Me.JalnorexLine52.TabIndex = 681
        Me.JalnorexLine52.TabStop = False
        '
        'JalnorexLine51
        '
        Me.JalnorexLine51.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine51.Location = New System.Drawing.Point(726, 425)
        Me.JalnorexLine51.Name = "JalnorexLine51"
        Me.JalnorexLine51.Size = New System.Drawing.Size(1, 55)
        Me.JalnorexLine51.TabIndex = 680
        Me.JalnorexLine51.TabStop = False
        '
        'JalnorexLine50
        '
        Me.JalnorexLine50.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine50.Location = New System.Drawing.Point(375, 425)
        Me.JalnorexLine50.Name = "JalnorexLine50"
        Me.JalnorexLine50.Size = New System.Drawing.Size(1, 55)
        Me.JalnorexLine50.TabIndex = 679
        Me.JalnorexLine50.TabStop = False
        '
        'lblYen20
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblYen20.Appearance = Appearance47
        Me.lblYen20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen20.Location = New System.Drawing.Point(878, 450)
        Me.lblYen20.Name = "lblYen20"
        Me.lblYen20.Size = New System.Drawing.Size(20, 20)
        Me.lblYen20.TabIndex = 678
        Me.lblYen20.Text = "円"
        '
        'txtKyuChokiSongaiHokenryo
        '
        Me.txtKyuChokiSongaiHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuChokiSongaiHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.ClearNull
        Me.txtKyuChokiSongaiHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuChokiSongaiHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class

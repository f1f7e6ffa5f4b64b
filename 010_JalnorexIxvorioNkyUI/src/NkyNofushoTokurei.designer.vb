Partial Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance373 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NkyNofushoTokurei))
        Me.gpbNofushoInyoDataKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboNofushoInyoDataKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboNofushoInyoDataKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblAddressInyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNameInyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoTokurei = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblYoshiSofuYohiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboYoshiSofuYohiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.picEtaxMark = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.lblChoseiChokaZeiOutHosoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoseiChokaZeiOut = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtChoseiChokaZeiOut = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblZenMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZenMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.pnlNofushoTokurei4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblGensenShotoku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMonthTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYearTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMonthFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYearFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine45 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine43 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGengo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGensenShotoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNofuMokuteki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine42 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine44 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.pnlZeimusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblZeimushoNumber3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZeimushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.JalnorexLine37 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblZeimushoName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeimushoName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeimushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZeimushoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.pnlSeiriNo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.JalnorexLine34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblNofushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtNofushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.pnlNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtJigyoNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJigyoNendoGengo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJigyoNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoTokurei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtChoseiChokaZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtEntaizei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine50 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtHonzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHonzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEntaiZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblChoseiChokaZei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoseiChokaZei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoTokurei3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexTelEditor()
        Me.lblMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtYubinNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultMaskedEdit()
        Me.txtTekiyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.lblAddress1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtAddress2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtAddress1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.JalnorexLine41 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine39 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblTekiyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoshuGimusha = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblAddress2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine38 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine40 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblDono = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoTokurei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.JalnorexLine11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine47 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtYakuinShoyoKakuteiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtYakuinShoyoDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtYakuinShoyoDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtZeiriDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtZeiriDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtTaishokuDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtTaishokuDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtShoyoDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtShoyoDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtKyuyoDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtKyuyoDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLine51 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYakuinShoyo3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeiri4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaishokuShikyu3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyo3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBokyuKyuyo3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtHiyatoiShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYakuinShoyoJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtZeiriJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTaishokuJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtHiyatoiJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtChoseiFusokuZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYakuinShoyoZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtZeiriZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTaishokuZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYakuinShoyoShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYakuinShoyoKakuteiDate2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakuinShoyoKakuteiDate1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblYakuinShoyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakuinShoyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeiri3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeiri2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeiri1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaishokuShikyu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaishokuShikyu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHiyatoiShikyu3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHiyatoiShikyu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHiyatoiShikyu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoDate2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBokyuKyuyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBokyuKyuyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine49 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine48 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine46 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtZeiriShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTaishokuShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtHiyatoiZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblZeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuGaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblChoseiFusokuZei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoseiFusokuZei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.linNofuBackColor = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine52 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.pnlShukeiKkn = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optShukeiKknShimo = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShukeiKknKami = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblShukeiKknToTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShukeiKknFromTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnShukeiKkn = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboShukeiKknTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShukeiKkn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShukeiKknFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShukeiKkn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbNofushoInyoDataKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNofushoInyoDataKbn.SuspendLayout()
        CType(Me.cboNofushoInyoDataKbn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNofushoInyoDataKbn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoTokurei.SuspendLayout()
        CType(Me.cboYoshiSofuYohiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiChokaZeiOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZenMiseisan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoTokurei4.SuspendLayout()
        CType(Me.txtMonthTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMonthFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYearFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlZeimusho.SuspendLayout()
        CType(Me.txtZeimushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZeimushoName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSeiriNo.SuspendLayout()
        CType(Me.txtNofushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNendo.SuspendLayout()
        CType(Me.txtJigyoNendo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoTokurei2.SuspendLayout()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiChokaZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntaizei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHonzei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoTokurei3.SuspendLayout()
        CType(Me.txtMiseisan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYubinNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoTokurei1.SuspendLayout()
        CType(Me.txtKyuyoShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHiyatoiShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakuinShoyoJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZeiriJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaishokuJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHiyatoiJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoJinin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiFusokuZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakuinShoyoZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZeiriZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaishokuZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakuinShoyoShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZeiriShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTaishokuShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHiyatoiZei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShukeiKkn.SuspendLayout()
        CType(Me.cboShukeiKknTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShukeiKknFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gpbNofushoInyoDataKbn
        '
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.cboNofushoInyoDataKbn2)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.cboNofushoInyoDataKbn1)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.lblAddressInyo1)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.lblNameInyo1)
        Me.gpbNofushoInyoDataKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance373.ForeColor = System.Drawing.Color.Blue
        Me.gpbNofushoInyoDataKbn.HeaderAppearance = Appearance373
        Me.gpbNofushoInyoDataKbn.Location = New System.Drawing.Point(662, 0)
        Me.gpbNofushoInyoDataKbn.Name = "gpbNofushoInyoDataKbn"
        Me.gpbNofushoInyoDataKbn.Size = New System.Drawing.Size(343, 38)
        Me.gpbNofushoInyoDataKbn.TabIndex = 1706
        Me.gpbNofushoInyoDataKbn.Text = "顧問先情報から徴収義務者情報への引用"
        '
        'cboNofushoInyoDataKbn2
        '
        Me.cboNofushoInyoDataKbn2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboNofushoInyoDataKbn2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNofushoInyoDataKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboNofushoInyoDataKbn2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboNofushoInyoDataKbn2.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "顧問先名", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "屋号・雅号", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "納税者名", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "屋号＋納税者名", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboNofushoInyoDataKbn2.Location = New System.Drawing.Point(210, 15)
        Me.cboNofushoInyoDataKbn2.Name = "cboNofushoInyoDataKbn2"
        Me.cboNofushoInyoDataKbn2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboNofushoInyoDataKbn2.Size = New System.Drawing.Size(122, 20)
        Me.cboNofushoInyoDataKbn2.TabIndex = 1
        Me.cboNofushoInyoDataKbn2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboNofushoInyoDataKbn2.Value = ""
        '
        'cboNofushoInyoDataKbn1
        '
        Me.cboNofushoInyoDataKbn1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboNofushoInyoDataKbn1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNofushoInyoDataKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboNofushoInyoDataKbn1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboNofushoInyoDataKbn1.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "事業所所在地", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "納税者住所", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboNofushoInyoDataKbn1.Location = New System.Drawing.Point(50, 15)
        Me.cboNofushoInyoDataKbn1.Name = "cboNofushoInyoDataKbn1"
        Me.cboNofushoInyoDataKbn1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboNofushoInyoDataKbn1.Size = New System.Drawing.Size(112, 20)
        Me.cboNofushoInyoDataKbn1.TabIndex = 0
        Me.cboNofushoInyoDataKbn1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboNofushoInyoDataKbn1.Value = ""
        '
        'lblAddressInyo1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblAddressInyo1.Appearance = Appearance1
        Me.lblAddressInyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddressInyo1.Location = New System.Drawing.Point(10, 16)
        Me.lblAddressInyo1.Name = "lblAddressInyo1"
        Me.lblAddressInyo1.Size = New System.Drawing.Size(45, 18)
        Me.lblAddressInyo1.TabIndex = 1574
        Me.lblAddressInyo1.Text = "住所："
        '
        'lblNameInyo1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblNameInyo1.Appearance = Appearance2
        Me.lblNameInyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNameInyo1.Location = New System.Drawing.Point(169, 16)
        Me.lblNameInyo1.Name = "lblNameInyo1"
        Me.lblNameInyo1.Size = New System.Drawing.Size(45, 18)
        Me.lblNameInyo1.TabIndex = 1575
        Me.lblNameInyo1.Text = "氏名："
        '
        'pnlNofushoTokurei
        '
        Me.pnlNofushoTokurei.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnlNofushoTokurei.Controls.Add(Me.lblYoshiSofuYohiKbn)
        Me.pnlNofushoTokurei.Controls.Add(Me.cboYoshiSofuYohiKbn)
        Me.pnlNofushoTokurei.Controls.Add(Me.picEtaxMark)
        Me.pnlNofushoTokurei.Controls.Add(Me.lblChoseiChokaZeiOutHosoku)
        Me.pnlNofushoTokurei.Controls.Add(Me.lblChoseiChokaZeiOut)
        Me.pnlNofushoTokurei.Controls.Add(Me.txtChoseiChokaZeiOut)
        Me.pnlNofushoTokurei.Controls.Add(Me.lblZenMiseisan)
        Me.pnlNofushoTokurei.Controls.Add(Me.txtZenMiseisan)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlNofushoTokurei4)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlZeimusho)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlSeiriNo)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlNendo)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlNofushoTokurei2)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlNofushoTokurei3)
        Me.pnlNofushoTokurei.Controls.Add(Me.pnlNofushoTokurei1)
        Me.pnlNofushoTokurei.Controls.Add(Me.JalnorexLine52)
        Me.pnlNofushoTokurei.Location = New System.Drawing.Point(0, 42)
        Me.pnlNofushoTokurei.Name = "pnlNofushoTokurei"
        Me.pnlNofushoTokurei.Size = New System.Drawing.Size(1008, 478)
        Me.pnlNofushoTokurei.TabIndex = 1707
        Me.pnlNofushoTokurei.TabStop = True
        '
        'lblYoshiSofuYohiKbn
        '
        Me.lblYoshiSofuYohiKbn.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblYoshiSofuYohiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblYoshiSofuYohiKbn.Location = New System.Drawing.Point(894, 410)
        Me.lblYoshiSofuYohiKbn.Name = "lblYoshiSofuYohiKbn"
        Me.lblYoshiSofuYohiKbn.Size = New System.Drawing.Size(88, 40)
        Me.lblYoshiSofuYohiKbn.TabIndex = 11547
        Me.lblYoshiSofuYohiKbn.Text = "所得税徴収高計算書用紙の送付の要否"
        '
        'cboYoshiSofuYohiKbn
        '
        Me.cboYoshiSofuYohiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboYoshiSofuYohiKbn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYoshiSofuYohiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYoshiSofuYohiKbn.DropDownWidth = 110
        Me.cboYoshiSofuYohiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboYoshiSofuYohiKbn.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboYoshiSofuYohiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "１：送付不要", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "２：送付希望", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboYoshiSofuYohiKbn.Location = New System.Drawing.Point(894, 454)
        Me.cboYoshiSofuYohiKbn.Name = "cboYoshiSofuYohiKbn"
        Me.cboYoshiSofuYohiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboYoshiSofuYohiKbn.Size = New System.Drawing.Size(106, 20)
        Me.cboYoshiSofuYohiKbn.TabIndex = 55
        Me.cboYoshiSofuYohiKbn.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.cboYoshiSofuYohiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboYoshiSofuYohiKbn.Value = ""
        '
        'picEtaxMark
        '
        Me.picEtaxMark.BorderShadowColor = System.Drawing.Color.Empty
        Me.picEtaxMark.Image = resources.GetObject("picEtaxMark.Image")
        Me.picEtaxMark.Location = New System.Drawing.Point(868, 410)
        Me.picEtaxMark.Name = "picEtaxMark"
        Me.picEtaxMark.Size = New System.Drawing.Size(24, 24)
        Me.picEtaxMark.TabIndex = 11546
        '
        'lblChoseiChokaZeiOutHosoku
        '
        Me.lblChoseiChokaZeiOutHosoku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblChoseiChokaZeiOutHosoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblChoseiChokaZeiOutHosoku.Location = New System.Drawing.Point(868, 334)
        Me.lblChoseiChokaZeiOutHosoku.Name = "lblChoseiChokaZeiOutHosoku"
        Me.lblChoseiChokaZeiOutHosoku.Size = New System.Drawing.Size(128, 48)
        Me.lblChoseiChokaZeiOutHosoku.TabIndex = 1701
        Me.lblChoseiChokaZeiOutHosoku.Text = "源泉徴収税額を限度として超過税額を出力します。"
        '
        'lblChoseiChokaZeiOut
        '
        Me.lblChoseiChokaZeiOut.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblChoseiChokaZeiOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblChoseiChokaZeiOut.Location = New System.Drawing.Point(868, 292)
        Me.lblChoseiChokaZeiOut.Name = "lblChoseiChokaZeiOut"
        Me.lblChoseiChokaZeiOut.Size = New System.Drawing.Size(128, 12)
        Me.lblChoseiChokaZeiOut.TabIndex = 1700
        Me.lblChoseiChokaZeiOut.Text = "超過税額（05）"
        '
        'txtChoseiChokaZeiOut
        '
        Me.txtChoseiChokaZeiOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtChoseiChokaZeiOut.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChoseiChokaZeiOut.ClearAction = GrapeCity.Win.Input.ClearAction.ClearZero
        Me.txtChoseiChokaZeiOut.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtChoseiChokaZeiOut.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZeiOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiChokaZeiOut.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtChoseiChokaZeiOut.Location = New System.Drawing.Point(868, 307)
        Me.txtChoseiChokaZeiOut.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtChoseiChokaZeiOut.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtChoseiChokaZeiOut.Name = "txtChoseiChokaZeiOut"
        Me.txtChoseiChokaZeiOut.ReadOnly = True
        Me.txtChoseiChokaZeiOut.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiChokaZeiOut.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiChokaZeiOut.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZeiOut.TabIndex = 1699
        Me.txtChoseiChokaZeiOut.TabStop = False
        Me.txtChoseiChokaZeiOut.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtChoseiChokaZeiOut.Value = Nothing
        '
        'lblZenMiseisan
        '
        Me.lblZenMiseisan.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblZenMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblZenMiseisan.Location = New System.Drawing.Point(618, 438)
        Me.lblZenMiseisan.Name = "lblZenMiseisan"
        Me.lblZenMiseisan.Size = New System.Drawing.Size(236, 12)
        Me.lblZenMiseisan.TabIndex = 1698
        Me.lblZenMiseisan.Text = "（参考）前年未精算繰越額"
        '
        'txtZenMiseisan
        '
        Me.txtZenMiseisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZenMiseisan.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenMiseisan.ClearAction = GrapeCity.Win.Input.ClearAction.ClearZero
        Me.txtZenMiseisan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZenMiseisan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZenMiseisan.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZenMiseisan.Location = New System.Drawing.Point(731, 454)
        Me.txtZenMiseisan.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtZenMiseisan.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtZenMiseisan.Name = "txtZenMiseisan"
        Me.txtZenMiseisan.ReadOnly = True
        Me.txtZenMiseisan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZenMiseisan.Size = New System.Drawing.Size(126, 20)
        Me.txtZenMiseisan.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtZenMiseisan.TabIndex = 1697
        Me.txtZenMiseisan.TabStop = False
        Me.txtZenMiseisan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenMiseisan.Value = Nothing
        '
        'pnlNofushoTokurei4
        '
        Me.pnlNofushoTokurei4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblGensenShotoku2)
        Me.pnlNofushoTokurei4.Controls.Add(Me.txtMonthTo)
        Me.pnlNofushoTokurei4.Controls.Add(Me.txtYearTo)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblTo)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblFrom)
        Me.pnlNofushoTokurei4.Controls.Add(Me.txtMonthFrom)
        Me.pnlNofushoTokurei4.Controls.Add(Me.txtYearFrom)
        Me.pnlNofushoTokurei4.Controls.Add(Me.JalnorexLine45)
        Me.pnlNofushoTokurei4.Controls.Add(Me.JalnorexLine43)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblYear)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblGengo)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblGensenShotoku)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblMonth)
        Me.pnlNofushoTokurei4.Controls.Add(Me.lblNofuMokuteki)
        Me.pnlNofushoTokurei4.Controls.Add(Me.JalnorexLine18)
        Me.pnlNofushoTokurei4.Controls.Add(Me.JalnorexLine42)
        Me.pnlNofushoTokurei4.Controls.Add(Me.JalnorexLine44)
        Me.pnlNofushoTokurei4.Location = New System.Drawing.Point(872, 46)
        Me.pnlNofushoTokurei4.Name = "pnlNofushoTokurei4"
        Me.pnlNofushoTokurei4.Size = New System.Drawing.Size(122, 138)
        Me.pnlNofushoTokurei4.TabIndex = 0
        '
        'lblGensenShotoku2
        '
        Me.lblGensenShotoku2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGensenShotoku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenShotoku2.Location = New System.Drawing.Point(4, 118)
        Me.lblGensenShotoku2.Name = "lblGensenShotoku2"
        Me.lblGensenShotoku2.Size = New System.Drawing.Size(116, 16)
        Me.lblGensenShotoku2.TabIndex = 1529
        Me.lblGensenShotoku2.Text = "及び復興特別所得税"
        '
        'txtMonthTo
        '
        Me.txtMonthTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMonthTo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonthTo.ClearAction = GrapeCity.Win.Input.ClearAction.ClearZero
        Me.txtMonthTo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtMonthTo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtMonthTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMonthTo.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtMonthTo.Location = New System.Drawing.Point(64, 76)
        Me.txtMonthTo.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMonthTo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonthTo.Name = "txtMonthTo"
        Me.txtMonthTo.ReadOnly = True
        Me.txtMonthTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtMonthTo.Size = New System.Drawing.Size(20, 20)
        Me.txtMonthTo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtMonthTo.TabIndex = 0
        Me.txtMonthTo.TabStop = False
        Me.txtMonthTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMonthTo.Value = Nothing
        '
        'txtYearTo
        '
        Me.txtYearTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYearTo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearTo.ClearAction = GrapeCity.Win.Input.ClearAction.ClearZero
        Me.txtYearTo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYearTo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYearTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYearTo.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtYearTo.Location = New System.Drawing.Point(32, 76)
        Me.txtYearTo.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYearTo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearTo.Name = "txtYearTo"
        Me.txtYearTo.ReadOnly = True
        Me.txtYearTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYearTo.Size = New System.Drawing.Size(20, 20)
        Me.txtYearTo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYearTo.TabIndex = 0
        Me.txtYearTo.TabStop = False
        Me.txtYearTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYearTo.Value = Nothing
        '
        'lblTo
        '
        Me.lblTo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTo.Location = New System.Drawing.Point(8, 80)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(15, 16)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class

Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NkyNofushoMaitsuki))
        Me.gpbNofushoInyoDataKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboNofushoInyoDataKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboNofushoInyoDataKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblAddressInyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNameInyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoMaitsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblYoshiSofuYohiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboYoshiSofuYohiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.picEtaxMark = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.lblChoseiChokaZeiOutHosoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtChoseiChokaZeiOut = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblChoseiChokaZeiOut = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZenMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtZenMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.pnlNofushoMaitsuki4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.lblGensenShotoku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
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
        Me.JalnorexLine53 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine54 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine51 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.pnlNofushoMaitsuki2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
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
        Me.lblEntaizei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblChoseiChokaZei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoseiChokaZei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlNofushoMaitsuki3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexTelEditor()
        Me.lblMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMiseisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.txtYubinNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultMaskedEdit()
        Me.txtTekiyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.lblAddress1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDono = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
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
        Me.pnlNofushoMaitsuki1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.JalnorexLine9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtYakuinShoyoKakuteiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLine11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblChoseiFusokuZei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChoseiFusokuZei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtYakuinShoyoDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtZeiriDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtTaishokuDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtShoyoDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtShiharaiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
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
        Me.lblShoyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBokyuKyuyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBokyuKyuyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine49 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine48 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine47 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine46 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJinin = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linNenBackColor = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.txtZeiriShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTaishokuShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtHiyatoiZei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblZeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuGaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.pnlSeiriNo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtNofushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.JalnorexLine34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblNofushoNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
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
        Me.pnlNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblJigyoNendoGengo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJigyoNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJigyoNendo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.JalnorexLine52 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblShukeiTsuki2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnShukeiTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboShukeiTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShukeiTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbNofushoInyoDataKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNofushoInyoDataKbn.SuspendLayout()
        CType(Me.cboNofushoInyoDataKbn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboNofushoInyoDataKbn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoMaitsuki.SuspendLayout()
        CType(Me.cboYoshiSofuYohiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiChokaZeiOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZenMiseisan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoMaitsuki4.SuspendLayout()
        CType(Me.txtMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoMaitsuki2.SuspendLayout()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiChokaZei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEntaizei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHonzei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoMaitsuki3.SuspendLayout()
        CType(Me.txtMiseisan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYubinNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNofushoMaitsuki1.SuspendLayout()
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
        Me.pnlSeiriNo.SuspendLayout()
        CType(Me.txtNofushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlZeimusho.SuspendLayout()
        CType(Me.txtZeimushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZeimushoName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNendo.SuspendLayout()
        CType(Me.txtJigyoNendo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShukeiTsuki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gpbNofushoInyoDataKbn
        '
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.cboNofushoInyoDataKbn2)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.cboNofushoInyoDataKbn1)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.lblAddressInyo1)
        Me.gpbNofushoInyoDataKbn.Controls.Add(Me.lblNameInyo1)
        Me.gpbNofushoInyoDataKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbNofushoInyoDataKbn.HeaderAppearance = appearance1
        Me.gpbNofushoInyoDataKbn.Location = New System.Drawing.Point(546, 0)
        Me.gpbNofushoInyoDataKbn.Name = "gpbNofushoInyoDataKbn"
        Me.gpbNofushoInyoDataKbn.Size = New System.Drawing.Size(343, 38)
        Me.gpbNofushoInyoDataKbn.TabIndex = 1697
        Me.gpbNofushoInyoDataKbn.Text = "顧問先情報から徴収義務者情報への引用"
        '
        'cboNofushoInyoDataKbn2
        '
        Me.cboNofushoInyoDataKbn2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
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
        Me.cboNofushoInyoDataKbn1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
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
        appearance2.TextVAlignAsString = "Middle"
        Me.lblAddressInyo1.Appearance = appearance2
        Me.lblAddressInyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddressInyo1.Location = New System.Drawing.Point(10, 16)
        Me.lblAddressInyo1.Name = "lblAddressInyo1"
        Me.lblAddressInyo1.Size = New System.Drawing.Size(45, 18)
        Me.lblAddressInyo1.TabIndex = 1570
        Me.lblAddressInyo1.Text = "住所："
        '
        'lblNameInyo1
        '
        appearance3.TextVAlignAsString = "Middle"
        Me.lblNameInyo1.Appearance = appearance3
        Me.lblNameInyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNameInyo1.Location = New System.Drawing.Point(169, 16)
        Me.lblNameInyo1.Name = "lblNameInyo1"
        Me.lblNameInyo1.Size = New System.Drawing.Size(45, 18)
        Me.lblNameInyo1.TabIndex = 1571
        Me.lblNameInyo1.Text = "氏名："
        '
        'pnlNofushoMaitsuki
        '
        Me.pnlNofushoMaitsuki.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnlNofushoMaitsuki.Controls.Add(Me.lblYoshiSofuYohiKbn)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.cboYoshiSofuYohiKbn)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.picEtaxMark)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.lblChoseiChokaZeiOutHosoku)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.txtChoseiChokaZeiOut)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.lblChoseiChokaZeiOut)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.lblZenMiseisan)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.txtZenMiseisan)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlNofushoMaitsuki4)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.JalnorexLine53)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.JalnorexLine54)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.JalnorexLine51)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlNofushoMaitsuki2)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlNofushoMaitsuki3)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlNofushoMaitsuki1)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlSeiriNo)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlZeimusho)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.pnlNendo)
        Me.pnlNofushoMaitsuki.Controls.Add(Me.JalnorexLine52)
        Me.pnlNofushoMaitsuki.Location = New System.Drawing.Point(0, 42)
        Me.pnlNofushoMaitsuki.Name = "pnlNofushoMaitsuki"
        Me.pnlNofushoMaitsuki.Size = New System.Drawing.Size(886, 476)
        Me.pnlNofushoMaitsuki.TabIndex = 1698
        Me.pnlNofushoMaitsuki.TabStop = True
        '
        'lblYoshiSofuYohiKbn
        '
        Me.lblYoshiSofuYohiKbn.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblYoshiSofuYohiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblYoshiSofuYohiKbn.Location = New System.Drawing.Point(768, 405)
        Me.lblYoshiSofuYohiKbn.Name = "lblYoshiSofuYohiKbn"
        Me.lblYoshiSofuYohiKbn.Size = New System.Drawing.Size(88, 40)
        Me.lblYoshiSofuYohiKbn.TabIndex = 11544
        Me.lblYoshiSofuYohiKbn.Text = "所得税徴収高計算書用紙の送付の要否"
        '
        'cboYoshiSofuYohiKbn
        '
        Me.cboYoshiSofuYohiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboYoshiSofuYohiKbn.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboYoshiSofuYohiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYoshiSofuYohiKbn.DropDownWidth = 110
        Me.cboYoshiSofuYohiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboYoshiSofuYohiKbn.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboYoshiSofuYohiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "１：送付不要", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "２：送付希望", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboYoshiSofuYohiKbn.Location = New System.Drawing.Point(770, 448)
        Me.cboYoshiSofuYohiKbn.Name = "cboYoshiSofuYohiKbn"
        Me.cboYoshiSofuYohiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboYoshiSofuYohiKbn.Size = New System.Drawing.Size(108, 20)
        Me.cboYoshiSofuYohiKbn.TabIndex = 41
        Me.cboYoshiSofuYohiKbn.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.cboYoshiSofuYohiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboYoshiSofuYohiKbn.Value = ""
        '
        'picEtaxMark
        '
        Me.picEtaxMark.BorderShadowColor = System.Drawing.Color.Empty
        Me.picEtaxMark.Image = CType(resources.GetObject("picEtaxMark.Image"), Object)
        Me.picEtaxMark.Location = New System.Drawing.Point(744, 405)
        Me.picEtaxMark.Name = "picEtaxMark"
        Me.picEtaxMark.Size = New System.Drawing.Size(24, 24)
        Me.picEtaxMark.TabIndex = 11543
        '
        'lblChoseiChokaZeiOutHosoku
        '
        Me.lblChoseiChokaZeiOutHosoku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblChoseiChokaZeiOutHosoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblChoseiChokaZeiOutHosoku.Location = New System.Drawing.Point(748, 332)
        Me.lblChoseiChokaZeiOutHosoku.Name = "lblChoseiChokaZeiOutHosoku"
        Me.lblChoseiChokaZeiOutHosoku.Size = New System.Drawing.Size(128, 48)
        Me.lblChoseiChokaZeiOutHosoku.TabIndex = 1705
        Me.lblChoseiChokaZeiOutHosoku.Text = "源泉徴収税額を限度として超過税額を出力します。"
        '
        'txtChoseiChokaZeiOut
        '
        Me.txtChoseiChokaZeiOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtChoseiChokaZeiOut.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChoseiChokaZeiOut.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAllWhenEditing
        Me.txtChoseiChokaZeiOut.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,##0", "", "", "-", "", "0", "")
        Me.txtChoseiChokaZeiOut.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZeiOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiChokaZeiOut.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,##0", "", "", "-", "", "0", "")
        Me.txtChoseiChokaZeiOut.Location = New System.Drawing.Point(748, 305)
        Me.txtChoseiChokaZeiOut.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtChoseiChokaZeiOut.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtChoseiChokaZeiOut.Name = "txtChoseiChokaZeiOut"
        Me.txtChoseiChokaZeiOut.ReadOnly = True
        Me.txtChoseiChokaZeiOut.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiChokaZeiOut.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiChokaZeiOut.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZeiOut.TabIndex = 1703
        Me.txtChoseiChokaZeiOut.TabStop = False
        Me.txtChoseiChokaZeiOut.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtChoseiChokaZeiOut.Value = Nothing
        '
        'lblChoseiChokaZeiOut
        '
        Me.lblChoseiChokaZeiOut.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblChoseiChokaZeiOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblChoseiChokaZeiOut.Location = New System.Drawing.Point(748, 288)
        Me.lblChoseiChokaZeiOut.Name = "lblChoseiChokaZeiOut"
        Me.lblChoseiChokaZeiOut.Size = New System.Drawing.Size(128, 12)
        Me.lblChoseiChokaZeiOut.TabIndex = 1704
        Me.lblChoseiChokaZeiOut.Text = "超過税額（05）"
        '
        'lblZenMiseisan
        '
        Me.lblZenMiseisan.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.lblZenMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblZenMiseisan.Location = New System.Drawing.Point(492, 432)
        Me.lblZenMiseisan.Name = "lblZenMiseisan"
        Me.lblZenMiseisan.Size = New System.Drawing.Size(236, 12)
        Me.lblZenMiseisan.TabIndex = 1696
        Me.lblZenMiseisan.Text = "（参考）前年未精算繰越額"
        '
        'txtZenMiseisan
        '
        Me.txtZenMiseisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZenMiseisan.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenMiseisan.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAllWhenEditing
        Me.txtZenMiseisan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZenMiseisan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZenMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZenMiseisan.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZenMiseisan.Location = New System.Drawing.Point(600, 448)
        Me.txtZenMiseisan.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtZenMiseisan.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtZenMiseisan.Name = "txtZenMiseisan"
        Me.txtZenMiseisan.ReadOnly = True
        Me.txtZenMiseisan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZenMiseisan.Size = New System.Drawing.Size(126, 20)
        Me.txtZenMiseisan.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZenMiseisan.TabIndex = 1695
        Me.txtZenMiseisan.TabStop = False
        Me.txtZenMiseisan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenMiseisan.Value = Nothing
        '
        'pnlNofushoMaitsuki4
        '
        Me.pnlNofushoMaitsuki4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblGensenShotoku2)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.txtMonth)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.txtYear)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.JalnorexLine45)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.JalnorexLine43)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblYear)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblGengo)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblGensenShotoku)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblMonth)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.lblNofuMokuteki)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.JalnorexLine18)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.JalnorexLine42)
        Me.pnlNofushoMaitsuki4.Controls.Add(Me.JalnorexLine44)
        Me.pnlNofushoMaitsuki4.Location = New System.Drawing.Point(756, 44)
        Me.pnlNofushoMaitsuki4.Name = "pnlNofushoMaitsuki4"
        Me.pnlNofushoMaitsuki4.Size = New System.Drawing.Size(124, 106)
        Me.pnlNofushoMaitsuki4.TabIndex = 0
        '
        'lblGensenShotoku2
        '
        Me.lblGensenShotoku2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGensenShotoku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenShotoku2.Location = New System.Drawing.Point(4, 88)
        Me.lblGensenShotoku2.Name = "lblGensenShotoku2"
        Me.lblGensenShotoku2.Size = New System.Drawing.Size(116, 16)
        Me.lblGensenShotoku2.TabIndex = 1527
        Me.lblGensenShotoku2.Text = "及び復興特別所得税"
        '
        'txtMonth
        '
        Me.txtMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonth.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAllWhenEditing
        Me.txtMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMonth.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtMonth.Location = New System.Drawing.Point(64, 48)
        Me.txtMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMonth.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.ReadOnly = True
        Me.txtMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtMonth.Size = New System.Drawing.Size(20, 20)
        Me.txtMonth.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtMonth.TabIndex = 1526
        Me.txtMonth.TabStop = False
        Me.txtMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMonth.Value = Nothing
        '
        'txtYear
        '
        Me.txtYear.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYear.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYear.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAllWhenEditing
        Me.txtYear.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYear.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYear.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtYear.Location = New System.Drawing.Point(32, 48)
        Me.txtYear.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYear.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYear.Name = "txtYear"
        Me.txtYear.ReadOnly = True
        Me.txtYear.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYear.Size = New System.Drawing.Size(20, 20)
        Me.txtYear.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYear.TabIndex = 1525
        Me.txtYear.TabStop = False
        Me.txtYear.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYear.Value = Nothing
        '
        'JalnorexLine45
        '
        Me.JalnorexLine45.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine45.LineWidth = 2
        Me.JalnorexLine45.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine45.Name = "JalnorexLine45"
        Me.JalnorexLine45.Size = New System.Drawing.Size(120, 2)
        Me.JalnorexLine45.TabIndex = 250
        Me.JalnorexLine45.TabStop = False
        '
        'JalnorexLine43
        '
        Me.JalnorexLine43.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine43.LineWidth = 2
        Me.JalnorexLine43.Location = New System.Drawing.Point(120, 0)
        Me.JalnorexLine43.Name = "JalnorexLine43"
        Me.JalnorexLine43.Size = New System.Drawing.Size(2, 106)
        Me.JalnorexLine43.TabIndex = 249
        Me.JalnorexLine43.TabStop = False
        '
        'lblYear
        '
        Me.lblYear.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYear.Location = New System.Drawing.Point(48, 32)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(16, 16)
        Me.lblYear.TabIndex = 135
        Me.lblYear.Text = "年"
        '
        'lblGengo
        '
        Me.lblGengo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class

Partial Class frmNkyShainFuyoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
    Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyosu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtFuyosu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGensenFuyosu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtGensenFuyosu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.gpbHon = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.lblHonHItorioya = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHonKafuKbn2020 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.cboHonGakuseiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHonGakuseiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.cboHonKafuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHonKafuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.cboHonShogaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHonShogaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.gpbHai = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.lblChristianEraHaiBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtChristianEraHaiBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor5()
    Me.txtHaiAge = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtHaiBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
    Me.pnlHaiDoitsuSeikeiKbn = New System.Windows.Forms.Panel()
    Me.lblHaiDoitsuSeikeiKbnColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiDoitsuSeikeiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.optHaiDoitsuSeikeiKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.optHaiDoitsuSeikeiKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.lblHaiKokugaiFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.pnlGensenKojoTaisho = New System.Windows.Forms.Panel()
    Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGensenKojoTaisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.optHaiKbn3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.optHaiKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.cboHaiKokugaiFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblHaiKokugaiFuyoKbnColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtHaiNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
    Me.lblHaiNameFuriganaColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiMyNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiMyNumberStatus = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.btnHaiMyNumberClear = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
    Me.btnHaiMyNumberInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
    Me.opt_grpPanel = New System.Windows.Forms.Panel()
    Me.optHaigushaAri = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.optHaiKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.cboHaiShogaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiShogaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.cboHaiRojinKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
    Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiRojinKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblAge = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtHaiName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
    Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblHaiMyNumberColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.grbFuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.btnFuyoMyNumberAllClear = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
    Me.btnFuyoMyNumberInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
    Me.chkFuyosuHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
    Me.pnlFuyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
    Me.lblKojoTaishogai3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblNensyoNinzu3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblNensyoNinzu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKojoTaishogai2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblNensyoNinzu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtFuyoRoshinsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblKojoTaishogai1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtFuyoShogaiTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.txtFuyoShogaiTokuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.txtFuyoShogaiDotokuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.txtFuyoRoshingaisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.txtFuyoRojinsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.txtFuyoTokuteisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lin2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblFuyoShogaiDotokuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lin14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoShogaiTokuSu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoShogaiTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoRojinsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoTokuteisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lin7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblUchi3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lin5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblUchi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblUchi1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoRoshinsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoRoshingaisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblFuyoTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lin13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.txtFuyoTotal = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.dgdFuyoSha = New GrapeCity.Win.ElTabelle.WorkBook()
    Me.shtFuyoSha = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
    Me.txtFuyosuHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
    Me.chkSpecialKojoTaishoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
    Me.lblSpecialKojoGaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtSpecialKojoGaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblSpecialKojoZan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtSpecialKojoZan = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyosu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtGensenFuyosu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbHon, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbHon.SuspendLayout()
    CType(Me.cboHonGakuseiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboHonKafuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboHonShogaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbHai, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbHai.SuspendLayout()
    CType(Me.txtHaiAge, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlHaiDoitsuSeikeiKbn.SuspendLayout()
    Me.pnlGensenKojoTaisho.SuspendLayout()
    CType(Me.cboHaiKokugaiFuyoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtHaiNameFurigana, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.opt_grpPanel.SuspendLayout()
    CType(Me.cboHaiShogaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboHaiRojinKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtHaiName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grbFuyo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.grbFuyo.SuspendLayout()
    CType(Me.chkFuyosuHyoji, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnlFuyoInfo.SuspendLayout()
    CType(Me.txtFuyoRoshinsu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoShogaiTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoShogaiTokuSu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoShogaiDotokuSu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoRoshingaisu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoRojinsu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoTokuteisu, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFuyoTotal, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.dgdFuyoSha.SuspendLayout()
    CType(Me.shtFuyoSha, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbShainSentaku.SuspendLayout()
    CType(Me.chkSpecialKojoTaishoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtSpecialKojoGaku, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtSpecialKojoZan, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lblTeiseiMode
    '
    Appearance35.TextHAlignAsString = "Center"
    Appearance35.TextVAlignAsString = "Middle"
    Me.lblTeiseiMode.Appearance = Appearance35
    Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
    Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblTeiseiMode.Location = New System.Drawing.Point(728, 0)
    Me.lblTeiseiMode.Name = "lblTeiseiMode"
    Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
    Me.lblTeiseiMode.TabIndex = 1727
    Me.lblTeiseiMode.Text = "訂正モード"
    '
    'txtShainCode
    '
    Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
    Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
    Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
    Me.txtShainCode.Format = "Aa9"
    Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
    Me.txtShainCode.MaxLength = 6
    Me.txtShainCode.Name = "txtShainCode"
    Me.txtShainCode.Shortcuts.AddRange(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
    Me.txtShainCode.TabIndex = 60
    Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    '
    'lblColon1
    '
    Appearance5.TextVAlignAsString = "Middle"
    Me.lblColon1.Appearance = Appearance5
    Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon1.JustifyFull = True
    Me.lblColon1.Location = New System.Drawing.Point(112, 24)
    Me.lblColon1.Name = "lblColon1"
    Me.lblColon1.Size = New System.Drawing.Size(16, 24)
    Me.lblColon1.TabIndex = 1724
    Me.lblColon1.Text = "："
    '
    'lblShainCode
    '
    Appearance1.TextVAlignAsString = "Middle"
    Me.lblShainCode.Appearance = Appearance1
    Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblShainCode.JustifyFull = True
    Me.lblShainCode.Location = New System.Drawing.Point(32, 24)
    Me.lblShainCode.Name = "lblShainCode"
    Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
    Me.lblShainCode.TabIndex = 1723
    Me.lblShainCode.Text = "社員コード"
    '
    'lblMainTitle
    '
    Appearance15.TextVAlignAsString = "Middle"
    Me.lblMainTitle.Appearance = Appearance15
    Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
    Me.lblMainTitle.Name = "lblMainTitle"
    Me.lblMainTitle.Size = New System.Drawing.Size(72, 24)
    Me.lblMainTitle.TabIndex = 1722
    Me.lblMainTitle.Text = "扶養情報"
    '
    'lblColon2
    '
    Appearance16.TextVAlignAsString = "Middle"
    Me.lblColon2.Appearance = Appearance16
    Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon2.JustifyFull = True
    Me.lblColon2.Location = New System.Drawing.Point(112, 72)
    Me.lblColon2.Name = "lblColon2"
    Me.lblColon2.Size = New System.Drawing.Size(16, 24)
    Me.lblColon2.TabIndex = 1729
    Me.lblColon2.Text = "："
    '
    'lblFuyosu
    '
    Appearance36.TextVAlignAsString = "Middle"
    Me.lblFuyosu.Appearance = Appearance36
    Me.lblFuyosu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblFuyosu.JustifyFull = True
    Me.lblFuyosu.Location = New System.Drawing.Point(32, 72)
    Me.lblFuyosu.Name = "lblFuyosu"
    Me.lblFuyosu.Size = New System.Drawing.Size(67, 24)
    Me.lblFuyosu.TabIndex = 1728
    Me.lblFuyosu.Text = "扶養等人数"
    '
    'txtFuyosu
    '
    Me.txtFuyosu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
    Me.txtFuyosu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtFuyosu.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyString
    Me.txtFuyosu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.txtFuyosu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtFuyosu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
    Me.txtFuyosu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.txtFuyosu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtFuyosu.Location = New System.Drawing.Point(128, 72)
    Me.txtFuyosu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
    Me.txtFuyosu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtFuyosu.Name = "txtFuyosu"
    Me.txtFuyosu.ReadOnly = True
    Me.txtFuyosu.Shortcuts.AddRange(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Increment, GrapeCity.Win.Input.KeyActions.Decrement, GrapeCity.Win.Input.KeyActions.MinValue, GrapeCity.Win.Input.KeyActions.MaxValue, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.txtFuyosu.Size = New System.Drawing.Size(24, 24)
    Me.txtFuyosu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
    Me.txtFuyosu.TabIndex = 3
    Me.txtFuyosu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    Me.txtFuyosu.Value = Nothing
    Me.txtFuyosu.ValueSign = GrapeCity.Win.Input.ValueSign.Positive
    '
    'lblColon3
    '
    Appearance2.TextVAlignAsString = "Middle"
    Me.lblColon3.Appearance = Appearance2
    Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon3.JustifyFull = True
    Me.lblColon3.Location = New System.Drawing.Point(264, 72)
    Me.lblColon3.Name = "lblColon3"
    Me.lblColon3.Size = New System.Drawing.Size(16, 24)
    Me.lblColon3.TabIndex = 1732
    Me.lblColon3.Text = "："
    '
    'lblGensenFuyosu
    '
    Appearance11.TextVAlignAsString = "Middle"
    Me.lblGensenFuyosu.Appearance = Appearance11
    Me.lblGensenFuyosu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblGensenFuyosu.JustifyFull = True
    Me.lblGensenFuyosu.Location = New System.Drawing.Point(184, 72)
    Me.lblGensenFuyosu.Name = "lblGensenFuyosu"
    Me.lblGensenFuyosu.Size = New System.Drawing.Size(72, 24)
    Me.lblGensenFuyosu.TabIndex = 1731
    Me.lblGensenFuyosu.Text = "源泉扶養数"
    '
    'txtGensenFuyosu
    '
    Me.txtGensenFuyosu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
    Me.txtGensenFuyosu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtGensenFuyosu.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyString
    Me.txtGensenFuyosu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.txtGensenFuyosu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtGensenFuyosu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
    Me.txtGensenFuyosu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.txtGensenFuyosu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtGensenFuyosu.Location = New System.Drawing.Point(280, 72)
    Me.txtGensenFuyosu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
    Me.txtGensenFuyosu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtGensenFuyosu.Name = "txtGensenFuyosu"
    Me.txtGensenFuyosu.ReadOnly = True
    Me.txtGensenFuyosu.Shortcuts.AddRange(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Increment, GrapeCity.Win.Input.KeyActions.Decrement, GrapeCity.Win.Input.KeyActions.MinValue, GrapeCity.Win.Input.KeyActions.MaxValue, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.txtGensenFuyosu.Size = New System.Drawing.Size(24, 24)
    Me.txtGensenFuyosu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
    Me.txtGensenFuyosu.TabIndex = 4
    Me.txtGensenFuyosu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    Me.txtGensenFuyosu.Value = Nothing
    Me.txtGensenFuyosu.ValueSign = GrapeCity.Win.Input.ValueSign.Positive
    '
    'gpbHon
    '
    Me.gpbHon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.gpbHon.Controls.Add(Me.lblHonHItorioya)
    Me.gpbHon.Controls.Add(Me.lblHonKafuKbn2020)
    Me.gpbHon.Controls.Add(Me.cboHonGakuseiKbn)
    Me.gpbHon.Controls.Add(Me.lblColon6)
    Me.gpbHon.Controls.Add(Me.lblHonGakuseiKbn)
    Me.gpbHon.Controls.Add(Me.cboHonKafuKbn)
    Me.gpbHon.Controls.Add(Me.lblColon5)
    Me.gpbHon.Controls.Add(Me.lblHonKafuKbn)
    Me.gpbHon.Controls.Add(Me.cboHonShogaiKbn)
    Me.gpbHon.Controls.Add(Me.lblColon4)
    Me.gpbHon.Controls.Add(Me.lblHonShogaiKbn)
    Me.gpbHon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Appearance37.ForeColor = System.Drawing.Color.Blue
    Me.gpbHon.HeaderAppearance = Appearance37
    Me.gpbHon.Location = New System.Drawing.Point(8, 90)
    Me.gpbHon.Name = "gpbHon"
    Me.gpbHon.Size = New System.Drawing.Size(832, 48)
    Me.gpbHon.TabIndex = 8
    Me.gpbHon.Text = "所得者本人"
    '
    'lblHonHItorioya
    '
    Appearance19.TextVAlignAsString = "Middle"
    Me.lblHonHItorioya.Appearance = Appearance19
    Me.lblHonHItorioya.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblHonHItorioya.JustifyFull = True
    Me.lblHonHItorioya.Location = New System.Drawing.Point(226, 26)
    Me.lblHonHItorioya.Name = "lblHonHItorioya"
    Me.lblHonHItorioya.Size = New System.Drawing.Size(64, 20)
    Me.lblHonHItorioya.TabIndex = 1745
    Me.lblHonHItorioya.Text = "ひとり親"
    '
    'lblHonKafuKbn2020
    '
    Appearance18.TextVAlignAsString = "Middle"
    Me.lblHonKafuKbn2020.Appearance = Appearance18
    Me.lblHonKafuKbn2020.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblHonKafuKbn2020.JustifyFull = True
    Me.lblHonKafuKbn2020.Location = New System.Drawing.Point(226, 12)
    Me.lblHonKafuKbn2020.Name = "lblHonKafuKbn2020"
    Me.lblHonKafuKbn2020.Size = New System.Drawing.Size(64, 19)
    Me.lblHonKafuKbn2020.TabIndex = 1744
    Me.lblHonKafuKbn2020.Text = "寡婦"
    '
    'cboHonGakuseiKbn
    '
    Me.cboHonGakuseiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.cboHonGakuseiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboHonGakuseiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cboHonGakuseiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cboHonGakuseiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当する", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
    Me.cboHonGakuseiKbn.Location = New System.Drawing.Point(615, 16)
    Me.cboHonGakuseiKbn.Name = "cboHonGakuseiKbn"
    Me.cboHonGakuseiKbn.Shortcuts.AddRange(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.cboHonGakuseiKbn.Size = New System.Drawing.Size(104, 24)
    Me.cboHonGakuseiKbn.TabIndex = 10
    Me.cboHonGakuseiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    Me.cboHonGakuseiKbn.Value = ""
    '
    'lblColon6
    '
    Appearance8.TextVAlignAsString = "Middle"
    Me.lblColon6.Appearance = Appearance8
    Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon6.JustifyFull = True
    Me.lblColon6.Location = New System.Drawing.Point(599, 16)
    Me.lblColon6.Name = "lblColon6"
    Me.lblColon6.Size = New System.Drawing.Size(16, 24)
    Me.lblColon6.TabIndex = 1747
    Me.lblColon6.Text = "："
    '
    'lblHonGakuseiKbn
    '
    Appearance9.TextVAlignAsString = "Middle"
    Me.lblHonGakuseiKbn.Appearance = Appearance9
    Me.lblHonGakuseiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblHonGakuseiKbn.JustifyFull = True
    Me.lblHonGakuseiKbn.Location = New System.Drawing.Point(527, 16)
    Me.lblHonGakuseiKbn.Name = "lblHonGakuseiKbn"
    Me.lblHonGakuseiKbn.Size = New System.Drawing.Size(64, 24)
    Me.lblHonGakuseiKbn.TabIndex = 1746
    Me.lblHonGakuseiKbn.Text = "勤労学生"
    '
    'cboHonKafuKbn
    '
    Me.cboHonKafuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.cboHonKafuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboHonKafuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cboHonKafuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cboHonKafuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "寡婦", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "特別寡婦", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "寡夫", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
    Me.cboHonKafuKbn.Location = New System.Drawing.Point(312, 16)
    Me.cboHonKafuKbn.Name = "cboHonKafuKbn"
    Me.cboHonKafuKbn.Shortcuts.AddRange(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.cboHonKafuKbn.Size = New System.Drawing.Size(200, 24)
    Me.cboHonKafuKbn.TabIndex = 9
    Me.cboHonKafuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    Me.cboHonKafuKbn.Value = ""
    '
    'lblColon5
    '
    Appearance13.TextVAlignAsString = "Middle"
    Me.lblColon5.Appearance = Appearance13
    Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon5.JustifyFull = True
    Me.lblColon5.Location = New System.Drawing.Point(296, 16)
    Me.lblColon5.Name = "lblColon5"
    Me.lblColon5.Size = New System.Drawing.Size(16, 24)
    Me.lblColon5.TabIndex = 1744
    Me.lblColon5.Text = "："
    '
    'lblHonKafuKbn
    '
    Appearance10.TextVAlignAsString = "Middle"
    Me.lblHonKafuKbn.Appearance = Appearance10
    Me.lblHonKafuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblHonKafuKbn.JustifyFull = True
    Me.lblHonKafuKbn.Location = New System.Drawing.Point(224, 16)
    Me.lblHonKafuKbn.Name = "lblHonKafuKbn"
    Me.lblHonKafuKbn.Size = New System.Drawing.Size(64, 24)
    Me.lblHonKafuKbn.TabIndex = 1743
    Me.lblHonKafuKbn.Text = "寡婦"
    Me.lblHonKafuKbn.Visible = False
    '
    'cboHonShogaiKbn
    '
    Me.cboHonShogaiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.cboHonShogaiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboHonShogaiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.cboHonShogaiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
    Me.cboHonShogaiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "障害者", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "特別障害者", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
    Me.cboHonShogaiKbn.Location = New System.Drawing.Point(104, 16)
    Me.cboHonShogaiKbn.Name = "cboHonShogaiKbn"
    Me.cboHonShogaiKbn.Shortcuts.AddRange(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.cboHonShogaiKbn.Size = New System.Drawing.Size(104, 24)
    Me.cboHonShogaiKbn.TabIndex = 8
    Me.cboHonShogaiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    Me.cboHonShogaiKbn.Value = ""
    '
    'lblColon4
    '
    Appearance17.TextVAlignAsString = "Middle"
    Me.lblColon4.Appearance = Appearance17
    Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon4.JustifyFull = True
    Me.lblColon4.Location = New System.Drawing.Point(88, 16)
    Me.lblColon4.Name = "lblColon4"
    Me.lblColon4.Size = New System.Drawing.Size(16, 24)
    Me.lblColon4.TabIndex = 1659
    Me.lblColon4.Text = "："
    '
    'lblHonShogaiKbn
    '
    Appearance6.TextVAlignAsString = "Middle"
    Me.lblHonShogaiKbn.Appearance = Appearance6
    Me.lblHonShogaiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblHonShogaiKbn.JustifyFull = True
    Me.lblHonShogaiKbn.Location = New System.Drawing.Point(16, 16)
    Me.lblHonShogaiKbn.Name = "lblHonShogaiKbn"
    Me.lblHonShogaiKbn.Size = New System.Drawing.Size(64, 24)
    Me.lblHonShogaiKbn.TabIndex = 1445
    Me.lblHonShogaiKbn.Text = "障害者"
    '
    'gpbHai
    '
    Me.gpbHai.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.gpbHai.Controls.Add(Me.lblChristianEraHaiBirthday)
    Me.gpbHai.Controls.Add(Me.txtChristianEraHaiBirthday)
    Me.gpbHai.Controls.Add(Me.txtHaiAge)
    Me.gpbHai.Controls.Add(Me.txtHaiBirthday)
    Me.gpbHai.Controls.Add(Me.pnlHaiDoitsuSeikeiKbn)
    Me.gpbHai.Controls.Add(Me.lblHaiKokugaiFuyoKbn)
    Me.gpbHai.Controls.Add(Me.pnlGensenKojoTaisho)
    Me.gpbHai.Controls.Add(Me.cboHaiKokugaiFuyoKbn)
    Me.gpbHai.Controls.Add(Me.lblHaiKokugaiFuyoKbnColon)
    Me.gpbHai.Controls.Add(Me.txtHaiNameFurigana)
    Me.gpbHai.Controls.Add(Me.lblHaiNameFuriganaColon)
    Me.gpbHai.Controls.Add(Me.lblHaiNameFurigana)
    Me.gpbHai.Controls.Add(Me.lblHaiMyNumber)
    Me.gpbHai.Controls.Add(Me.lblHaiMyNumberStatus)
    Me.gpbHai.Controls.Add(Me.btnHaiMyNumberClear)
    Me.gpbHai.Controls.Add(Me.btnHaiMyNumberInput)
    Me.gpbHai.Controls.Add(Me.opt_grpPanel)
    Me.gpbHai.Controls.Add(Me.cboHaiShogaiKbn)
    Me.gpbHai.Controls.Add(Me.lblColon10)
    Me.gpbHai.Controls.Add(Me.lblHaiShogaiKbn)
    Me.gpbHai.Controls.Add(Me.cboHaiRojinKbn)
    Me.gpbHai.Controls.Add(Me.lblColon9)
    Me.gpbHai.Controls.Add(Me.lblHaiRojinKbn)
    Me.gpbHai.Controls.Add(Me.lblAge)
    Me.gpbHai.Controls.Add(Me.lblColon8)
    Me.gpbHai.Controls.Add(Me.lblHaiBirthday)
    Me.gpbHai.Controls.Add(Me.txtHaiName)
    Me.gpbHai.Controls.Add(Me.lblColon7)
    Me.gpbHai.Controls.Add(Me.lblHaiName)
    Me.gpbHai.Controls.Add(Me.lblHaiMyNumberColon)
    Me.gpbHai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Appearance20.ForeColor = System.Drawing.Color.Blue
    Me.gpbHai.HeaderAppearance = Appearance20
    Me.gpbHai.Location = New System.Drawing.Point(8, 138)
    Me.gpbHai.Name = "gpbHai"
    Me.gpbHai.Size = New System.Drawing.Size(832, 112)
    Me.gpbHai.TabIndex = 9
    Me.gpbHai.Text = "配偶者"
    '
    'lblChristianEraHaiBirthday
    '
    Appearance12.TextVAlignAsString = "Middle"
    Me.lblChristianEraHaiBirthday.Appearance = Appearance12
    Me.lblChristianEraHaiBirthday.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblChristianEraHaiBirthday.Location = New System.Drawing.Point(359, 79)
    Me.lblChristianEraHaiBirthday.Name = "lblChristianEraHaiBirthday"
    Me.lblChristianEraHaiBirthday.Size = New System.Drawing.Size(32, 24)
    Me.lblChristianEraHaiBirthday.TabIndex = 1773
    Me.lblChristianEraHaiBirthday.Text = "西暦"
    '
    'txtChristianEraHaiBirthday
    '
    Me.txtChristianEraHaiBirthday.Day = 0
    Me.txtChristianEraHaiBirthday.DefaultValue = New Date(CType(0, Long))
    Me.txtChristianEraHaiBirthday.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
    Me.txtChristianEraHaiBirthday.Location = New System.Drawing.Point(392, 79)
    Me.txtChristianEraHaiBirthday.Month = 0
    Me.txtChristianEraHaiBirthday.Name = "txtChristianEraHaiBirthday"
    Me.txtChristianEraHaiBirthday.Size = New System.Drawing.Size(153, 24)
    Me.txtChristianEraHaiBirthday.TabIndex = 7
    Me.txtChristianEraHaiBirthday.Value = New Date(CType(0, Long))
    Me.txtChristianEraHaiBirthday.Year = 0
    '
    'txtHaiAge
    '
    Me.txtHaiAge.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtHaiAge.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtHaiAge.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyString
    Me.txtHaiAge.ControlEffect = GrapeCity.Win.Input.ControlEffect.Hot
    Me.txtHaiAge.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
  End Sub

End Class

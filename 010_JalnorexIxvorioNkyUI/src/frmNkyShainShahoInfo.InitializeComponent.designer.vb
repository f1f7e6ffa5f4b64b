Partial Public Class frmNkyShainShahoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoHoushu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoToukyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenToukyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnJimushoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenpoToukyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKounenToukyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.gpbKenpo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKosodateShienkinGaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKosodateShienkin = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKaigo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKaigoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaigoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKaigo = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboKaigoShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaigoShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenpoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenpoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKenpo = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboKenpoShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKenpoHihokenshagrp = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKenpoHihokenshaKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKenpoHihokenshaKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbKikin = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKikinKanyushaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKikinKanyushaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKikinKakekin = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKikinKakekin = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKikin = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboKikinShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKikinShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKikinHihokenshaKbngrp = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKikinHihokenshaKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKikinHihokenshaKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbKoyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboKoyouRoudouHokenKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouRoudouHokenKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKoyouHihokenshaCode3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKoyouHihokenshaCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKoyouHihokenshaCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouHihokenshaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKoyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboKoyouShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKoyouHihokenshaKbngrp = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKoyouHihokenshaKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKoyouHihokenshaKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbRosai = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optRosaiHihokenshaKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optRosaiHihokenshaKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbKounen = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounaiinKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKounenCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKigo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKounenCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKounenHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenHokenryo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnKounen = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboKounenShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenShikakuShutokuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKounaiin = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKounaiinKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKounaiinKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKounenHihokenshaKbngrp = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKounenHihokenshaKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKounenHihokenshaKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblMemo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.txtKenpoHoushu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoToukyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenToukyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKenpo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKenpo.SuspendLayout()
        CType(Me.gpbKaigo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKaigo.SuspendLayout()
        CType(Me.txtKaigoHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKaigoShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKenpoShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optKenpoHihokenshagrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optKenpoHihokenshagrp.SuspendLayout()
        CType(Me.gpbKikin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKikin.SuspendLayout()
        CType(Me.txtKikinKanyushaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKikinKakekin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKikinShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optKikinHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optKikinHihokenshaKbngrp.SuspendLayout()
        CType(Me.gpbKoyou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKoyou.SuspendLayout()
        CType(Me.cboKoyouRoudouHokenKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyouHihokenshaCode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyouHihokenshaCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyouHihokenshaCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyouShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optKoyouHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optKoyouHihokenshaKbngrp.SuspendLayout()
        CType(Me.gpbRosai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRosai.SuspendLayout()
        CType(Me.gpbKounen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKounen.SuspendLayout()
        CType(Me.txtKounenCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenHokenryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKounenShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKounaiin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKounaiin.SuspendLayout()
        CType(Me.optKounenHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optKounenHihokenshaKbngrp.SuspendLayout()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        CType(Me.txtKenpoHoushu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTeiseiMode
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = Appearance1
        Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeiseiMode.Location = New System.Drawing.Point(728, 0)
        Me.lblTeiseiMode.Name = "lblTeiseiMode"
        Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
        Me.lblTeiseiMode.TabIndex = 1737
        Me.lblTeiseiMode.Text = "訂正モード"
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 60
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance2
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1734
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance3
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(32, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1733
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance4
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(72, 24)
        Me.lblMainTitle.TabIndex = 1732
        Me.lblMainTitle.Text = "社保情報"
        '
        'lblKenpoHoushu
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKenpoHoushu.Appearance = Appearance5
        Me.lblKenpoHoushu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKenpoHoushu.JustifyFull = True
        Me.lblKenpoHoushu.Location = New System.Drawing.Point(16, 72)
        Me.lblKenpoHoushu.Name = "lblKenpoHoushu"
        Me.lblKenpoHoushu.Size = New System.Drawing.Size(136, 24)
        Me.lblKenpoHoushu.TabIndex = 1738
        Me.lblKenpoHoushu.Text = "標準報酬"
        '
        'lblColon2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance6
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(160, 72)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1739
        Me.lblColon2.Text = "："
        '
        'lblColon3
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance7
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(464, 72)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1759
        Me.lblColon3.Text = "："
        '
        'lblKenpoToukyu
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKenpoToukyu.Appearance = Appearance8
        Me.lblKenpoToukyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKenpoToukyu.JustifyFull = True
        Me.lblKenpoToukyu.Location = New System.Drawing.Point(320, 72)
        Me.lblKenpoToukyu.Name = "lblKenpoToukyu"
        Me.lblKenpoToukyu.Size = New System.Drawing.Size(136, 24)
        Me.lblKenpoToukyu.TabIndex = 1758
        Me.lblKenpoToukyu.Text = "健康保険等級"
        '
        'lblKounenToukyu
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKounenToukyu.Appearance = Appearance9
        Me.lblKounenToukyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKounenToukyu.JustifyFull = True
        Me.lblKounenToukyu.Location = New System.Drawing.Point(536, 72)
        Me.lblKounenToukyu.Name = "lblKounenToukyu"
        Me.lblKounenToukyu.Size = New System.Drawing.Size(136, 24)
        Me.lblKounenToukyu.TabIndex = 1760
        Me.lblKounenToukyu.Text = "厚生年金等級"
        '
        'btnJimushoHoken
        '
        Me.btnJimushoHoken.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnJimushoHoken.ExecuteEnterClick = False
        Me.btnJimushoHoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnJimushoHoken.Location = New System.Drawing.Point(752, 72)
        Me.btnJimushoHoken.MoveShiftEnter = True
        Me.btnJimushoHoken.Name = "btnJimushoHoken"
        Me.btnJimushoHoken.Size = New System.Drawing.Size(72, 24)
        Me.btnJimushoHoken.TabIndex = 6
        Me.btnJimushoHoken.Text = "見込設定"
        Me.btnJimushoHoken.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblColon4
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance10
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(680, 72)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1762
        Me.lblColon4.Text = "："
        '
        'txtKenpoToukyu
        '
        Me.txtKenpoToukyu.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKenpoToukyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKenpoToukyu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKenpoToukyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoToukyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoToukyu.Location = New System.Drawing.Point(480, 72)
        Me.txtKenpoToukyu.Name = "txtKenpoToukyu"
        Me.txtKenpoToukyu.ReadOnly = True
        Me.txtKenpoToukyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKenpoToukyu.Size = New System.Drawing.Size(32, 24)
        Me.txtKenpoToukyu.TabIndex = 4
        Me.txtKenpoToukyu.TabStop = False
        Me.txtKenpoToukyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKounenToukyu
        '
        Me.txtKounenToukyu.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKounenToukyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKounenToukyu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKounenToukyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenToukyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenToukyu.Location = New System.Drawing.Point(696, 72)
        Me.txtKounenToukyu.Name = "txtKounenToukyu"
        Me.txtKounenToukyu.ReadOnly = True
        Me.txtKounenToukyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKounenToukyu.Size = New System.Drawing.Size(32, 24)
        Me.txtKounenToukyu.TabIndex = 5
        Me.txtKounenToukyu.TabStop = False
        Me.txtKounenToukyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbKenpo
        '
        Me.gpbKenpo.Controls.Add(Me.lblKosodateShienkinGaku)
        Me.gpbKenpo.Controls.Add(Me.lblKosodateShienkin)
        Me.gpbKenpo.Controls.Add(Me.gpbKaigo)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoCode)
        Me.gpbKenpo.Controls.Add(Me.lblColon7)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoCode)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoHokenryo)
        Me.gpbKenpo.Controls.Add(Me.lblColon6)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoHokenryo)
        Me.gpbKenpo.Controls.Add(Me.btnKenpo)
        Me.gpbKenpo.Controls.Add(Me.cboKenpoShikakuShutokuKbn)
        Me.gpbKenpo.Controls.Add(Me.lblColon5)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoShikakuShutokuKbn)
        Me.gpbKenpo.Controls.Add(Me.optKenpoHihokenshagrp)
        Me.gpbKenpo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbKenpo.HeaderAppearance = Appearance11
        Me.gpbKenpo.Location = New System.Drawing.Point(8, 128)
        Me.gpbKenpo.Name = "gpbKenpo"
        Me.gpbKenpo.Size = New System.Drawing.Size(408, 224)
        Me.gpbKenpo.TabIndex = 7
        Me.gpbKenpo.Text = HOKENSYUBTU_KENKO
        '
        'lblKosodateShienkinGaku
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKosodateShienkinGaku.Appearance = Appearance12
        Me.lblKosodateShienkinGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKosodateShienkinGaku.Location = New System.Drawing.Point(342, 72)
        Me.lblKosodateShienkinGaku.Name = "lblKosodateShienkinGaku"
        Me.lblKosodateShienkinGaku.Size = New System.Drawing.Size(62, 24)
        Me.lblKosodateShienkinGaku.TabIndex = 1769
        Me.lblKosodateShienkinGaku.Text = "0円"
        '
        'lblKosodateShienkin
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKosodateShienkin.Appearance = Appearance13
        Me.lblKosodateShienkin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKosodateShienkin.JustifyFull = True
        Me.lblKosodateShienkin.Location = New System.Drawing.Point(234, 72)
        Me.lblKosodateShienkin.Name = "lblKosodateShienkin"
        Me.lblKosodateShienkin.Size = New System.Drawing.Size(107, 24)
        Me.lblKosodateShienkin.TabIndex = 1768
        Me.lblKosodateShienkin.Text = "（内)子育て支援金"
        '
        'gpbKaigo
        '
        Me.gpbKaigo.Controls.Add(Me.txtKaigoHokenryo)
        Me.gpbKaigo.Controls.Add(Me.lblColon9)
        Me.gpbKaigo.Controls.Add(Me.lblKaigoHokenryo)
        Me.gpbKaigo.Controls.Add(Me.btnKaigo)
        Me.gpbKaigo.Controls.Add(Me.cboKaigoShikakuShutokuKbn)
        Me.gpbKaigo.Controls.Add(Me.lblColon8)
        Me.gpbKaigo.Controls.Add(Me.lblKaigoShikakuShutokuKbn)
        Me.gpbKaigo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbKaigo.HeaderAppearance = Appearance14
        Me.gpbKaigo.Location = New System.Drawing.Point(8, 128)
        Me.gpbKaigo.Name = "gpbKaigo"
        Me.gpbKaigo.Size = New System.Drawing.Size(392, 88)
        Me.gpbKaigo.TabIndex = 6
        Me.gpbKaigo.Text = HOKENSYUBTU_KAIGO
        '
        'txtKaigoHokenryo
        '
        Me.txtKaigoHokenryo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtKaigoHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKaigoHokenryo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKaigoHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKaigoHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoHokenryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaigoHokenryo.Format = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKaigoHokenryo.Location = New System.Drawing.Point(136, 56)
        Me.txtKaigoHokenryo.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKaigoHokenryo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoHokenryo.Name = "txtKaigoHokenryo"
        Me.txtKaigoHokenryo.ReadOnly = True
        Me.txtKaigoHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKaigoHokenryo.Size = New System.Drawing.Size(88, 24)
        Me.txtKaigoHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoHokenryo.TabIndex = 4
        Me.txtKaigoHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKaigoHokenryo.Value = Nothing
        '
        'lblColon9
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance15
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(120, 56)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 1764
        Me.lblColon9.Text = "："
        '
        'lblKaigoHokenryo
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKaigoHokenryo.Appearance = Appearance16
        Me.lblKaigoHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKaigoHokenryo.JustifyFull = True
        Me.lblKaigoHokenryo.Location = New System.Drawing.Point(16, 56)
        Me.lblKaigoHokenryo.Name = "lblKaigoHokenryo"
        Me.lblKaigoHokenryo.Size = New System.Drawing.Size(96, 24)
        Me.lblKaigoHokenryo.TabIndex = 1763
        Me.lblKaigoHokenryo.Text = "保険料"
        '
        'btnKaigo
        '
        Me.btnKaigo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKaigo.ExecuteEnterClick = False
        Me.btnKaigo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKaigo.Location = New System.Drawing.Point(312, 24)
        Me.btnKaigo.MoveShiftEnter = True
        Me.btnKaigo.Name = "btnKaigo"
        Me.btnKaigo.Size = New System.Drawing.Size(72, 24)
        Me.btnKaigo.TabIndex = 3
        Me.btnKaigo.Text = "詳細設定"
        Me.btnKaigo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboKaigoShikakuShutokuKbn
        '
        Me.cboKaigoShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKaigoShikakuShutokuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKaigoShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKaigoShikakuShutokuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKaigoShikakuShutokuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_JDOUHANDAN, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_CHISHILYUU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_MENJYO, "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKaigoShikakuShutokuKbn.Location = New System.Drawing.Point(136, 24)
        Me.cboKaigoShikakuShutokuKbn.Name = "cboKaigoShikakuShutokuKbn"
        Me.cboKaigoShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKaigoShikakuShutokuKbn.Size = New System.Drawing.Size(90, 24)
        Me.cboKaigoShikakuShutokuKbn.TabIndex = 2
        Me.cboKaigoShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKaigoShikakuShutokuKbn.Value = ""
        '
        'lblColon8
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance17
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(120, 24)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1751
        Me.lblColon8.Text = "："
        '
        'lblKaigoShikakuShutokuKbn
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKaigoShikakuShutokuKbn.Appearance = Appearance18
        Me.lblKaigoShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKaigoShikakuShutokuKbn.JustifyFull = True
        Me.lblKaigoShikakuShutokuKbn.Location = New System.Drawing.Point(16, 24)
        Me.lblKaigoShikakuShutokuKbn.Name = "lblKaigoShikakuShutokuKbn"
        Me.lblKaigoShikakuShutokuKbn.Size = New System.Drawing.Size(96, 24)
        Me.lblKaigoShikakuShutokuKbn.TabIndex = 1750
        Me.lblKaigoShikakuShutokuKbn.Text = "資格取得状態"
        '
        'txtKenpoCode
        '
        Me.txtKenpoCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKenpoCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKenpoCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoCode.Format = "9"
        Me.txtKenpoCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKenpoCode.Location = New System.Drawing.Point(144, 104)
        Me.txtKenpoCode.MaxLength = 8
        Me.txtKenpoCode.Name = "txtKenpoCode"
        Me.txtKenpoCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKenpoCode.Size = New System.Drawing.Size(200, 24)
        Me.txtKenpoCode.TabIndex = 5
        Me.txtKenpoCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon7
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance19
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(128, 104)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1767
        Me.lblColon7.Text = "："
        '
        'lblKenpoCode
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKenpoCode.Appearance = Appearance20
        Me.lblKenpoCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKenpoCode.JustifyFull = True
        Me.lblKenpoCode.Location = New System.Drawing.Point(16, 104)
        Me.lblKenpoCode.Name = "lblKenpoCode"
        Me.lblKenpoCode.Size = New System.Drawing.Size(104, 24)
        Me.lblKenpoCode.TabIndex = 1766
        Me.lblKenpoCode.Text = "健康保険証番号"
        '
        'txtKenpoHokenryo
        '
        Me.txtKenpoHokenryo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtKenpoHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKenpoHokenryo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKenpoHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKenpoHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoHokenryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenpoHokenryo.Format = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKenpoHokenryo.Location = New System.Drawing.Point(144, 72)
        Me.txtKenpoHokenryo.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKenpoHokenryo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoHokenryo.Name = "txtKenpoHokenryo"
        Me.txtKenpoHokenryo.ReadOnly = True
        Me.txtKenpoHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKenpoHokenryo.Size = New System.Drawing.Size(88, 24)
        Me.txtKenpoHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoHokenryo.TabIndex = 4
        Me.txtKenpoHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKenpoHokenryo.Value = Nothing
        '
        'lblColon6
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance21
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(128, 72)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 1764
        Me.lblColon6.Text = "："
        '
        'lblKenpoHokenryo
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKenpoHokenryo.Appearance = Appearance22
        Me.lblKenpoHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKenpoHokenryo.JustifyFull = True
        Me.lblKenpoHokenryo.Location = New System.Drawing.Point(16, 72)
        Me.lblKenpoHokenryo.Name = "lblKenpoHokenryo"
        Me.lblKenpoHokenryo.Size = New System.Drawing.Size(104, 24)
        Me.lblKenpoHokenryo.TabIndex = 1763
        Me.lblKenpoHokenryo.Text = "保険料"
        '
        'btnKenpo
        '
        Me.btnKenpo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKenpo.ExecuteEnterClick = False
        Me.btnKenpo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKenpo.Location = New System.Drawing.Point(320, 40)
        Me.btnKenpo.MoveShiftEnter = True
        Me.btnKenpo.Name = "btnKenpo"
        Me.btnKenpo.Size = New System.Drawing.Size(72, 24)
        Me.btnKenpo.TabIndex = 3
        Me.btnKenpo.Text = "詳細設定"
        Me.btnKenpo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboKenpoShikakuShutokuKbn
        '
        Me.cboKenpoShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKenpoShikakuShutokuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKenpoShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKenpoShikakuShutokuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKenpoShikakuShutokuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SYUTOKU, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SOUSITU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_MENJYO, "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKenpoShikakuShutokuKbn.Location = New System.Drawing.Point(144, 40)
        Me.cboKenpoShikakuShutokuKbn.Name = "cboKenpoShikakuShutokuKbn"
        Me.cboKenpoShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKenpoShikakuShutokuKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboKenpoShikakuShutokuKbn.TabIndex = 2
        Me.cboKenpoShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKenpoShikakuShutokuKbn.Value = ""
        '
        'lblColon5
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance23
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(128, 40)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1751
        Me.lblColon5.Text = "："
        '
        'lblKenpoShikakuShutokuKbn
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKenpoShikakuShutokuKbn.Appearance = Appearance24
        Me.lblKenpoShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKenpoShikakuShutokuKbn.JustifyFull = True
        Me.lblKenpoShikakuShutokuKbn.Location = New System.Drawing.Point(16, 40)
        Me.lblKenpoShikakuShutokuKbn.Name = "lblKenpoShikakuShutokuKbn"
        Me.lblKenpoShikakuShutokuKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKenpoShikakuShutokuKbn.TabIndex = 1750
        Me.lblKenpoShikakuShutokuKbn.Text = "資格取得状態"
        '
        'optKenpoHihokenshagrp
        '
        Me.optKenpoHihokenshagrp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.optKenpoHihokenshagrp.Controls.Add(Me.optKenpoHihokenshaKbn1)
        Me.optKenpoHihokenshagrp.Controls.Add(Me.optKenpoHihokenshaKbn2)
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.optKenpoHihokenshagrp.HeaderAppearance = Appearance25
        Me.optKenpoHihokenshagrp.Location = New System.Drawing.Point(16, 16)
        Me.optKenpoHihokenshagrp.Name = "optKenpoHihokenshagrp"
        Me.optKenpoHihokenshagrp.Size = New System.Drawing.Size(264, 32)
        Me.optKenpoHihokenshagrp.TabIndex = 1
        '
        'optKenpoHihokenshaKbn1
        '
        Me.optKenpoHihokenshaKbn1.Checked = True
        Me.optKenpoHihokenshaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKenpoHihokenshaKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optKenpoHihokenshaKbn1.Name = "optKenpoHihokenshaKbn1"
        Me.optKenpoHihokenshaKbn1.Size = New System.Drawing.Size(96, 24)
        Me.optKenpoHihokenshaKbn1.TabIndex = 1
        Me.optKenpoHihokenshaKbn1.TabStop = True
        Me.optKenpoHihokenshaKbn1.Text = "被保険者"
        '
        'optKenpoHihokenshaKbn2
        '
        Me.optKenpoHihokenshaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKenpoHihokenshaKbn2.Location = New System.Drawing.Point(112, 0)
        Me.optKenpoHihokenshaKbn2.Name = "optKenpoHihokenshaKbn2"
        Me.optKenpoHihokenshaKbn2.Size = New System.Drawing.Size(168, 24)
        Me.optKenpoHihokenshaKbn2.TabIndex = 1
        Me.optKenpoHihokenshaKbn2.Text = "被保険者ではない"
        '
        'gpbKikin
        '
        Me.gpbKikin.Controls.Add(Me.txtKikinKanyushaCode)
        Me.gpbKikin.Controls.Add(Me.lblColon16)
        Me.gpbKikin.Controls.Add(Me.lblKikinKanyushaCode)
        Me.gpbKikin.Controls.Add(Me.txtKikinKakekin)
        Me.gpbKikin.Controls.Add(Me.lblColon15)
        Me.gpbKikin.Controls.Add(Me.lblKikinKakekin)
        Me.gpbKikin.Controls.Add(Me.btnKikin)
        Me.gpbKikin.Controls.Add(Me.cboKikinShikakuShutokuKbn)
        Me.gpbKikin.Controls.Add(Me.lblColon14)
        Me.gpbKikin.Controls.Add(Me.lblKikinShikakuShutokuKbn)
        Me.gpbKikin.Controls.Add(Me.optKikinHihokenshaKbngrp)
        Me.gpbKikin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance26.ForeColor = System.Drawing.Color.Blue
        Me.gpbKikin.HeaderAppearance = Appearance26
        Me.gpbKikin.Location = New System.Drawing.Point(432, 128)
        Me.gpbKikin.Name = "gpbKikin"
        Me.gpbKikin.Size = New System.Drawing.Size(408, 144)
        Me.gpbKikin.TabIndex = 9
        Me.gpbKikin.Text = HOKENSYUBTU_KIKIN
        '
        'txtKikinKanyushaCode
        '
        Me.txtKikinKanyushaCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKikinKanyushaCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKikinKanyushaCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinKanyushaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinKanyushaCode.Format = "Aa9"
        Me.txtKikinKanyushaCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKikinKanyushaCode.Location = New System.Drawing.Point(144, 112)
        Me.txtKikinKanyushaCode.MaxLength = 6
        Me.txtKikinKanyushaCode.Name = "txtKikinKanyushaCode"
        Me.txtKikinKanyushaCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKikinKanyushaCode.Size = New System.Drawing.Size(200, 24)
        Me.txtKikinKanyushaCode.TabIndex = 5
        Me.txtKikinKanyushaCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon16
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblColon16.Appearance = Appearance27
        Me.lblColon16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon16.JustifyFull = True
        Me.lblColon16.Location = New System.Drawing.Point(128, 112)
        Me.lblColon16.Name = "lblColon16"
        Me.lblColon16.Size = New System.Drawing.Size(16, 24)
        Me.lblColon16.TabIndex = 1767
        Me.lblColon16.Text = "："
        '
        'lblKikinKanyushaCode
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblKikinKanyushaCode.Appearance = Appearance28
        Me.lblKikinKanyushaCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKikinKanyushaCode.JustifyFull = True
        Me.lblKikinKanyushaCode.Location = New System.Drawing.Point(16, 112)
        Me.lblKikinKanyushaCode.Name = "lblKikinKanyushaCode"
        Me.lblKikinKanyushaCode.Size = New System.Drawing.Size(104, 24)
        Me.lblKikinKanyushaCode.TabIndex = 1766
        Me.lblKikinKanyushaCode.Text = "加入者番号"
        '
        'txtKikinKakekin
        '
        Me.txtKikinKakekin.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtKikinKakekin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinKakekin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKikinKakekin.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKikinKakekin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKikinKakekin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinKakekin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKikinKakekin.Format = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKikinKakekin.Location = New System.Drawing.Point(144, 80)
        Me.txtKikinKakekin.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKikinKakekin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinKakekin.Name = "txtKikinKakekin"
        Me.txtKikinKakekin.ReadOnly = True
        Me.txtKikinKakekin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKikinKakekin.Size = New System.Drawing.Size(88, 24)
        Me.txtKikinKakekin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinKakekin.TabIndex = 4
        Me.txtKikinKakekin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKikinKakekin.Value = Nothing
        '
        'lblColon15
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = Appearance29
        Me.lblColon15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon15.JustifyFull = True
        Me.lblColon15.Location = New System.Drawing.Point(128, 80)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(16, 24)
        Me.lblColon15.TabIndex = 1764
        Me.lblColon15.Text = "："
        '
        'lblKikinKakekin
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblKikinKakekin.Appearance = Appearance30
        Me.lblKikinKakekin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKikinKakekin.JustifyFull = True
        Me.lblKikinKakekin.Location = New System.Drawing.Point(16, 80)
        Me.lblKikinKakekin.Name = "lblKikinKakekin"
        Me.lblKikinKakekin.Size = New System.Drawing.Size(104, 24)
        Me.lblKikinKakekin.TabIndex = 1763
        Me.lblKikinKakekin.Text = "掛金"
        '
        'btnKikin
        '
        Me.btnKikin.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKikin.ExecuteEnterClick = False
        Me.btnKikin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKikin.Location = New System.Drawing.Point(320, 48)
        Me.btnKikin.MoveShiftEnter = True
        Me.btnKikin.Name = "btnKikin"
        Me.btnKikin.Size = New System.Drawing.Size(72, 24)
        Me.btnKikin.TabIndex = 3
        Me.btnKikin.Text = "詳細設定"
        Me.btnKikin.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboKikinShikakuShutokuKbn
        '
        Me.cboKikinShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKikinShikakuShutokuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKikinShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKikinShikakuShutokuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKikinShikakuShutokuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SYUTOKU, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SOUSITU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_MENJYO, "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKikinShikakuShutokuKbn.Location = New System.Drawing.Point(144, 48)
        Me.cboKikinShikakuShutokuKbn.Name = "cboKikinShikakuShutokuKbn"
        Me.cboKikinShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKikinShikakuShutokuKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboKikinShikakuShutokuKbn.TabIndex = 2
        Me.cboKikinShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKikinShikakuShutokuKbn.Value = ""
        '
        'lblColon14
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = Appearance31
        Me.lblColon14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon14.JustifyFull = True
        Me.lblColon14.Location = New System.Drawing.Point(128, 48)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(16, 24)
        Me.lblColon14.TabIndex = 1751
        Me.lblColon14.Text = "："
        '
        'lblKikinShikakuShutokuKbn
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblKikinShikakuShutokuKbn.Appearance = Appearance32
        Me.lblKikinShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKikinShikakuShutokuKbn.JustifyFull = True
        Me.lblKikinShikakuShutokuKbn.Location = New System.Drawing.Point(16, 48)
        Me.lblKikinShikakuShutokuKbn.Name = "lblKikinShikakuShutokuKbn"
        Me.lblKikinShikakuShutokuKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKikinShikakuShutokuKbn.TabIndex = 1750
        Me.lblKikinShikakuShutokuKbn.Text = "資格取得状態"
        '
        'optKikinHihokenshaKbngrp
        '
        Me.optKikinHihokenshaKbngrp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.optKikinHihokenshaKbngrp.Controls.Add(Me.optKikinHihokenshaKbn1)
        Me.optKikinHihokenshaKbngrp.Controls.Add(Me.optKikinHihokenshaKbn2)
        Appearance33.ForeColor = System.Drawing.Color.Blue
        Me.optKikinHihokenshaKbngrp.HeaderAppearance = Appearance33
        Me.optKikinHihokenshaKbngrp.Location = New System.Drawing.Point(8, 16)
        Me.optKikinHihokenshaKbngrp.Name = "optKikinHihokenshaKbngrp"
        Me.optKikinHihokenshaKbngrp.Size = New System.Drawing.Size(248, 32)
        Me.optKikinHihokenshaKbngrp.TabIndex = 1
        '
        'optKikinHihokenshaKbn1
        '
        Me.optKikinHihokenshaKbn1.Checked = True
        Me.optKikinHihokenshaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKikinHihokenshaKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optKikinHihokenshaKbn1.Name = "optKikinHihokenshaKbn1"
        Me.optKikinHihokenshaKbn1.Size = New System.Drawing.Size(96, 24)
        Me.optKikinHihokenshaKbn1.TabIndex = 1
        Me.optKikinHihokenshaKbn1.TabStop = True
        Me.optKikinHihokenshaKbn1.Text = "加入者"
        '
        'optKikinHihokenshaKbn2
        '
        Me.optKikinHihokenshaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKikinHihokenshaKbn2.Location = New System.Drawing.Point(128, 0)
        Me.optKikinHihokenshaKbn2.Name = "optKikinHihokenshaKbn2"
        Me.optKikinHihokenshaKbn2.Size = New System.Drawing.Size(168, 24)
        Me.optKikinHihokenshaKbn2.TabIndex = 1
        Me.optKikinHihokenshaKbn2.Text = "非加入者"
        '
        'gpbKoyou
        '
        Me.gpbKoyou.Controls.Add(Me.cboKoyouRoudouHokenKbn)
        Me.gpbKoyou.Controls.Add(Me.JalnorexLabel3)
        Me.gpbKoyou.Controls.Add(Me.lblKoyouRoudouHokenKbn)
        Me.gpbKoyou.Controls.Add(Me.txtKoyouHihokenshaCode3)
        Me.gpbKoyou.Controls.Add(Me.JalnorexLabel2)
        Me.gpbKoyou.Controls.Add(Me.JalnorexLabel1)
        Me.gpbKoyou.Controls.Add(Me.txtKoyouHihokenshaCode2)
        Me.gpbKoyou.Controls.Add(Me.txtKoyouHihokenshaCode1)
        Me.gpbKoyou.Controls.Add(Me.lblColon18)
        Me.gpbKoyou.Controls.Add(Me.lblKoyouHihokenshaCode)
        Me.gpbKoyou.Controls.Add(Me.btnKoyou)
        Me.gpbKoyou.Controls.Add(Me.cboKoyouShikakuShutokuKbn)
        Me.gpbKoyou.Controls.Add(Me.lblColon17)
        Me.gpbKoyou.Controls.Add(Me.lblKoyouShikakuShutokuKbn)
        Me.gpbKoyou.Controls.Add(Me.optKoyouHihokenshaKbngrp)
        Me.gpbKoyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance34.ForeColor = System.Drawing.Color.Blue
        Me.gpbKoyou.HeaderAppearance = Appearance34
        Me.gpbKoyou.Location = New System.Drawing.Point(432, 288)
        Me.gpbKoyou.Name = "gpbKoyou"
        Me.gpbKoyou.Size = New System.Drawing.Size(408, 144)
        Me.gpbKoyou.TabIndex = 10
        Me.gpbKoyou.Text = HOKENSYUBTU_KOYOU
        '
        'cboKoyouRoudouHokenKbn
        '
        Me.cboKoyouRoudouHokenKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoyouRoudouHokenKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouRoudouHokenKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouRoudouHokenKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouRoudouHokenKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "役職情報に従う", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "役員", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "社員", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "臨時員", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKoyouRoudouHokenKbn.Location = New System.Drawing.Point(144, 112)
        Me.cboKoyouRoudouHokenKbn.Name = "cboKoyouRoudouHokenKbn"
        Me.cboKoyouRoudouHokenKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKoyouRoudouHokenKbn.Size = New System.Drawing.Size(136, 24)
        Me.cboKoyouRoudouHokenKbn.TabIndex = 7
        Me.cboKoyouRoudouHokenKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouRoudouHokenKbn.Value = ""
        '
        'JalnorexLabel3
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.JalnorexLabel3.Appearance = Appearance35
        Me.JalnorexLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel3.JustifyFull = True
        Me.JalnorexLabel3.Location = New System.Drawing.Point(128, 112)
        Me.JalnorexLabel3.Name = "JalnorexLabel3"
        Me.JalnorexLabel3.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel3.TabIndex = 1774
        Me.JalnorexLabel3.Text = "："
        '
        'lblKoyouRoudouHokenKbn
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblKoyouRoudouHokenKbn.Appearance = Appearance36
        Me.lblKoyouRoudouHokenKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouRoudouHokenKbn.JustifyFull = True
        Me.lblKoyouRoudouHokenKbn.Location = New System.Drawing.Point(16, 112)
        Me.lblKoyouRoudouHokenKbn.Name = "lblKoyouRoudouHokenKbn"
        Me.lblKoyouRoudouHokenKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKoyouRoudouHokenKbn.TabIndex = 1773
        Me.lblKoyouRoudouHokenKbn.Text = "労働保険区分"
        '
        'txtKoyouHihokenshaCode3
        '
        Me.txtKoyouHihokenshaCode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKoyouHihokenshaCode3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKoyouHihokenshaCode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouHihokenshaCode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKoyouHihokenshaCode3.Format = "Aa9"
        Me.txtKoyouHihokenshaCode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKoyouHihokenshaCode3.Location = New System.Drawing.Point(360, 80)
        Me.txtKoyouHihokenshaCode3.MaxLength = 1
        Me.txtKoyouHihokenshaCode3.Name = "txtKoyouHihokenshaCode3"
        Me.txtKoyouHihokenshaCode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKoyouHihokenshaCode3.Size = New System.Drawing.Size(32, 24)
        Me.txtKoyouHihokenshaCode3.TabIndex = 6
        Me.txtKoyouHihokenshaCode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel2
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance37
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(342, 80)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 1770
        Me.JalnorexLabel2.Text = "－"
        '
        'JalnorexLabel1
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance38
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(218, 80)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel1.TabIndex = 1769
        Me.JalnorexLabel1.Text = "－"
        '
        'txtKoyouHihokenshaCode2
        '
        Me.txtKoyouHihokenshaCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKoyouHihokenshaCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKoyouHihokenshaCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouHihokenshaCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKoyouHihokenshaCode2.Format = "Aa9"
        Me.txtKoyouHihokenshaCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKoyouHihokenshaCode2.Location = New System.Drawing.Point(236, 80)
        Me.txtKoyouHihokenshaCode2.MaxLength = 6
        Me.txtKoyouHihokenshaCode2.Name = "txtKoyouHihokenshaCode2"
        Me.txtKoyouHihokenshaCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKoyouHihokenshaCode2.Size = New System.Drawing.Size(104, 24)
        Me.txtKoyouHihokenshaCode2.TabIndex = 5
        Me.txtKoyouHihokenshaCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKoyouHihokenshaCode1
        '
        Me.txtKoyouHihokenshaCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKoyouHihokenshaCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKoyouHihokenshaCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouHihokenshaCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKoyouHihokenshaCode1.Format = "Aa9"
        Me.txtKoyouHihokenshaCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKoyouHihokenshaCode1.Location = New System.Drawing.Point(144, 80)
        Me.txtKoyouHihokenshaCode1.MaxLength = 4
        Me.txtKoyouHihokenshaCode1.Name = "txtKoyouHihokenshaCode1"
        Me.txtKoyouHihokenshaCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKoyouHihokenshaCode1.Size = New System.Drawing.Size(72, 24)
        Me.txtKoyouHihokenshaCode1.TabIndex = 4
        Me.txtKoyouHihokenshaCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon18
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblColon18.Appearance = Appearance39
        Me.lblColon18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon18.JustifyFull = True
        Me.lblColon18.Location = New System.Drawing.Point(128, 80)
        Me.lblColon18.Name = "lblColon18"
        Me.lblColon18.Size = New System.Drawing.Size(16, 24)
        Me.lblColon18.TabIndex = 1767
        Me.lblColon18.Text = "："
        '
        'lblKoyouHihokenshaCode
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblKoyouHihokenshaCode.Appearance = Appearance40
        Me.lblKoyouHihokenshaCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouHihokenshaCode.JustifyFull = True
        Me.lblKoyouHihokenshaCode.Location = New System.Drawing.Point(16, 80)
        Me.lblKoyouHihokenshaCode.Name = "lblKoyouHihokenshaCode"
        Me.lblKoyouHihokenshaCode.Size = New System.Drawing.Size(104, 24)
        Me.lblKoyouHihokenshaCode.TabIndex = 1766
        Me.lblKoyouHihokenshaCode.Text = "被保険者番号"
        '
        'btnKoyou
        '
        Me.btnKoyou.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKoyou.ExecuteEnterClick = False
        Me.btnKoyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKoyou.Location = New System.Drawing.Point(320, 48)
        Me.btnKoyou.MoveShiftEnter = True
        Me.btnKoyou.Name = "btnKoyou"
        Me.btnKoyou.Size = New System.Drawing.Size(72, 24)
        Me.btnKoyou.TabIndex = 3
        Me.btnKoyou.Text = "詳細設定"
        Me.btnKoyou.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboKoyouShikakuShutokuKbn
        '
        Me.cboKoyouShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoyouShikakuShutokuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouShikakuShutokuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouShikakuShutokuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SYUTOKU, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SOUSITU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_MENJYO, "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKoyouShikakuShutokuKbn.Location = New System.Drawing.Point(144, 48)
        Me.cboKoyouShikakuShutokuKbn.Name = "cboKoyouShikakuShutokuKbn"
        Me.cboKoyouShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKoyouShikakuShutokuKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboKoyouShikakuShutokuKbn.TabIndex = 2
        Me.cboKoyouShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouShikakuShutokuKbn.Value = ""
        '
        'lblColon17
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblColon17.Appearance = Appearance41
        Me.lblColon17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon17.JustifyFull = True
        Me.lblColon17.Location = New System.Drawing.Point(128, 48)
        Me.lblColon17.Name = "lblColon17"
        Me.lblColon17.Size = New System.Drawing.Size(16, 24)
        Me.lblColon17.TabIndex = 1751
        Me.lblColon17.Text = "："
        '
        'lblKoyouShikakuShutokuKbn
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblKoyouShikakuShutokuKbn.Appearance = Appearance42
        Me.lblKoyouShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouShikakuShutokuKbn.JustifyFull = True
        Me.lblKoyouShikakuShutokuKbn.Location = New System.Drawing.Point(16, 48)
        Me.lblKoyouShikakuShutokuKbn.Name = "lblKoyouShikakuShutokuKbn"
        Me.lblKoyouShikakuShutokuKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKoyouShikakuShutokuKbn.TabIndex = 1750
        Me.lblKoyouShikakuShutokuKbn.Text = "資格取得状態"
        '
        'optKoyouHihokenshaKbngrp
        '
        Me.optKoyouHihokenshaKbngrp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.optKoyouHihokenshaKbngrp.Controls.Add(Me.optKoyouHihokenshaKbn1)
        Me.optKoyouHihokenshaKbngrp.Controls.Add(Me.optKoyouHihokenshaKbn2)
        Appearance43.ForeColor = System.Drawing.Color.Blue
        Me.optKoyouHihokenshaKbngrp.HeaderAppearance = Appearance43
        Me.optKoyouHihokenshaKbngrp.Location = New System.Drawing.Point(8, 16)
        Me.optKoyouHihokenshaKbngrp.Name = "optKoyouHihokenshaKbngrp"
        Me.optKoyouHihokenshaKbngrp.Size = New System.Drawing.Size(288, 32)
        Me.optKoyouHihokenshaKbngrp.TabIndex = 1
        '
        'optKoyouHihokenshaKbn1
        '
        Me.optKoyouHihokenshaKbn1.Checked = True
        Me.optKoyouHihokenshaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKoyouHihokenshaKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optKoyouHihokenshaKbn1.Name = "optKoyouHihokenshaKbn1"
        Me.optKoyouHihokenshaKbn1.Size = New System.Drawing.Size(96, 24)
        Me.optKoyouHihokenshaKbn1.TabIndex = 1
        Me.optKoyouHihokenshaKbn1.TabStop = True
        Me.optKoyouHihokenshaKbn1.Text = "被保険者"
        '
        'optKoyouHihokenshaKbn2
        '
        Me.optKoyouHihokenshaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKoyouHihokenshaKbn2.Location = New System.Drawing.Point(128, 0)
        Me.optKoyouHihokenshaKbn2.Name = "optKoyouHihokenshaKbn2"
        Me.optKoyouHihokenshaKbn2.Size = New System.Drawing.Size(168, 24)
        Me.optKoyouHihokenshaKbn2.TabIndex = 1
        Me.optKoyouHihokenshaKbn2.Text = "被保険者ではない"
        '
        'gpbRosai
        '
        Me.gpbRosai.Controls.Add(Me.optRosaiHihokenshaKbn2)
        Me.gpbRosai.Controls.Add(Me.optRosaiHihokenshaKbn1)
        Me.gpbRosai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance44.ForeColor = System.Drawing.Color.Blue
        Me.gpbRosai.HeaderAppearance = Appearance44
        Me.gpbRosai.Location = New System.Drawing.Point(432, 440)
        Me.gpbRosai.Name = "gpbRosai"
        Me.gpbRosai.Size = New System.Drawing.Size(408, 56)
        Me.gpbRosai.TabIndex = 11
        Me.gpbRosai.Text = "労災保険"
        '
        'optRosaiHihokenshaKbn2
        '
        Me.optRosaiHihokenshaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRosaiHihokenshaKbn2.Location = New System.Drawing.Point(128, 24)
        Me.optRosaiHihokenshaKbn2.Name = "optRosaiHihokenshaKbn2"
        Me.optRosaiHihokenshaKbn2.Size = New System.Drawing.Size(168, 24)
        Me.optRosaiHihokenshaKbn2.TabIndex = 1
        Me.optRosaiHihokenshaKbn2.Text = "非対象者"
        '
        'optRosaiHihokenshaKbn1
        '
        Me.optRosaiHihokenshaKbn1.Checked = True
        Me.optRosaiHihokenshaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRosaiHihokenshaKbn1.Location = New System.Drawing.Point(16, 24)
        Me.optRosaiHihokenshaKbn1.Name = "optRosaiHihokenshaKbn1"
        Me.optRosaiHihokenshaKbn1.Size = New System.Drawing.Size(96, 24)
        Me.optRosaiHihokenshaKbn1.TabIndex = 1
        Me.optRosaiHihokenshaKbn1.TabStop = True
        Me.optRosaiHihokenshaKbn1.Text = "対象者"
        '
        'gpbKounen
        '
        Me.gpbKounen.Controls.Add(Me.lblColon11)
        Me.gpbKounen.Controls.Add(Me.lblKounaiinKbn)
        Me.gpbKounen.Controls.Add(Me.txtKounenCode2)
        Me.gpbKounen.Controls.Add(Me.lblKigo)
        Me.gpbKounen.Controls.Add(Me.txtKounenCode1)
        Me.gpbKounen.Controls.Add(Me.lblColon13)
        Me.gpbKounen.Controls.Add(Me.lblKounenCode)
        Me.gpbKounen.Controls.Add(Me.txtKounenHokenryo)
        Me.gpbKounen.Controls.Add(Me.lblColon12)
        Me.gpbKounen.Controls.Add(Me.lblKounenHokenryo)
        Me.gpbKounen.Controls.Add(Me.btnKounen)
        Me.gpbKounen.Controls.Add(Me.cboKounenShikakuShutokuKbn)
        Me.gpbKounen.Controls.Add(Me.lblColon10)
        Me.gpbKounen.Controls.Add(Me.lblKounenShikakuShutokuKbn)
        Me.gpbKounen.Controls.Add(Me.gpbKounaiin)
        Me.gpbKounen.Controls.Add(Me.optKounenHihokenshaKbngrp)
        Me.gpbKounen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Me.gpbKounen.HeaderAppearance = Appearance45
        Me.gpbKounen.Location = New System.Drawing.Point(8, 352)
        Me.gpbKounen.Name = "gpbKounen"
        Me.gpbKounen.Size = New System.Drawing.Size(408, 168)
        Me.gpbKounen.TabIndex = 8
        Me.gpbKounen.Text = HOKENSYUBTU_KOUNEN
        '
        'lblColon11
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance46
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(128, 72)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 1773
        Me.lblColon11.Text = "："
        '
        'lblKounaiinKbn
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblKounaiinKbn.Appearance = Appearance47
        Me.lblKounaiinKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKounaiinKbn.JustifyFull = True
        Me.lblKounaiinKbn.Location = New System.Drawing.Point(16, 72)
        Me.lblKounaiinKbn.Name = "lblKounaiinKbn"
        Me.lblKounaiinKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKounaiinKbn.TabIndex = 1772
        Me.lblKounaiinKbn.Text = "坑内員区分"
        '
        'txtKounenCode2
        '
        Me.txtKounenCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKounenCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKounenCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenCode2.Format = "Aa9"
        Me.txtKounenCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKounenCode2.Location = New System.Drawing.Point(256, 136)
        Me.txtKounenCode2.MaxLength = 6
        Me.txtKounenCode2.Name = "txtKounenCode2"
        Me.txtKounenCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKounenCode2.Size = New System.Drawing.Size(144, 24)
        Me.txtKounenCode2.TabIndex = 7
        Me.txtKounenCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKigo
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblKigo.Appearance = Appearance48
        Me.lblKigo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKigo.JustifyFull = True
        Me.lblKigo.Location = New System.Drawing.Point(240, 136)
        Me.lblKigo.Name = "lblKigo"
        Me.lblKigo.Size = New System.Drawing.Size(16, 24)
        Me.lblKigo.TabIndex = 1768
        Me.lblKigo.Text = "－"
        '
        'txtKounenCode1
        '
        Me.txtKounenCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKounenCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKounenCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenCode1.Format = "Aa9"
        Me.txtKounenCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKounenCode1.Location = New System.Drawing.Point(144, 136)
        Me.txtKounenCode1.MaxLength = 4
        Me.txtKounenCode1.Name = "txtKounenCode1"
        Me.txtKounenCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKounenCode1.Size = New System.Drawing.Size(96, 24)
        Me.txtKounenCode1.TabIndex = 6
        Me.txtKounenCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon13
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance49
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(128, 136)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 1767
        Me.lblColon13.Text = "："
        '
        'lblKounenCode
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblKounenCode.Appearance = Appearance50
        Me.lblKounenCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKounenCode.JustifyFull = True
        Me.lblKounenCode.Location = New System.Drawing.Point(16, 136)
        Me.lblKounenCode.Name = "lblKounenCode"
        Me.lblKounenCode.Size = New System.Drawing.Size(104, 24)
        Me.lblKounenCode.TabIndex = 1766
        Me.lblKounenCode.Text = "年金番号"
        '
        'txtKounenHokenryo
        '
        Me.txtKounenHokenryo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtKounenHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKounenHokenryo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKounenHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKounenHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenHokenryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKounenHokenryo.Format = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKounenHokenryo.Location = New System.Drawing.Point(144, 104)
        Me.txtKounenHokenryo.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKounenHokenryo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenHokenryo.Name = "txtKounenHokenryo"
        Me.txtKounenHokenryo.ReadOnly = True
        Me.txtKounenHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKounenHokenryo.Size = New System.Drawing.Size(88, 24)
        Me.txtKounenHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenHokenryo.TabIndex = 5
        Me.txtKounenHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKounenHokenryo.Value = Nothing
        '
        'lblColon12
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance51
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(128, 104)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 1764
        Me.lblColon12.Text = "："
        '
        'lblKounenHokenryo
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblKounenHokenryo.Appearance = Appearance52
        Me.lblKounenHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKounenHokenryo.JustifyFull = True
        Me.lblKounenHokenryo.Location = New System.Drawing.Point(16, 104)
        Me.lblKounenHokenryo.Name = "lblKounenHokenryo"
        Me.lblKounenHokenryo.Size = New System.Drawing.Size(104, 24)
        Me.lblKounenHokenryo.TabIndex = 1763
        Me.lblKounenHokenryo.Text = "保険料"
        '
        'btnKounen
        '
        Me.btnKounen.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKounen.ExecuteEnterClick = False
        Me.btnKounen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKounen.Location = New System.Drawing.Point(320, 40)
        Me.btnKounen.MoveShiftEnter = True
        Me.btnKounen.Name = "btnKounen"
        Me.btnKounen.Size = New System.Drawing.Size(72, 24)
        Me.btnKounen.TabIndex = 3
        Me.btnKounen.Text = "詳細設定"
        Me.btnKounen.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboKounenShikakuShutokuKbn
        '
        Me.cboKounenShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKounenShikakuShutokuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKounenShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKounenShikakuShutokuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKounenShikakuShutokuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SYUTOKU, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_SOUSITU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_MENJYO, "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKounenShikakuShutokuKbn.Location = New System.Drawing.Point(144, 40)
        Me.cboKounenShikakuShutokuKbn.Name = "cboKounenShikakuShutokuKbn"
        Me.cboKounenShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKounenShikakuShutokuKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboKounenShikakuShutokuKbn.TabIndex = 2
        Me.cboKounenShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKounenShikakuShutokuKbn.Value = ""
        '
        'lblColon10
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance53
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(128, 40)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 1751
        Me.lblColon10.Text = "："
        '
        'lblKounenShikakuShutokuKbn
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblKounenShikakuShutokuKbn.Appearance = Appearance54
        Me.lblKounenShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKounenShikakuShutokuKbn.JustifyFull = True
        Me.lblKounenShikakuShutokuKbn.Location = New System.Drawing.Point(16, 40)
        Me.lblKounenShikakuShutokuKbn.Name = "lblKounenShikakuShutokuKbn"
        Me.lblKounenShikakuShutokuKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblKounenShikakuShutokuKbn.TabIndex = 1750
        Me.lblKounenShikakuShutokuKbn.Text = "資格取得状態"
        '
        'gpbKounaiin
        '
        Me.gpbKounaiin.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.gpbKounaiin.Controls.Add(Me.optKounaiinKbn2)
        Me.gpbKounaiin.Controls.Add(Me.optKounaiinKbn1)
        Me.gpbKounaiin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance55.ForeColor = System.Drawing.Color.Blue
        Me.gpbKounaiin.HeaderAppearance = Appearance55
        Me.gpbKounaiin.Location = New System.Drawing.Point(128, 64)
        Me.gpbKounaiin.Name = "gpbKounaiin"
        Me.gpbKounaiin.Size = New System.Drawing.Size(264, 40)
        Me.gpbKounaiin.TabIndex = 4
        '
        'optKounaiinKbn2
        '
        Me.optKounaiinKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounaiinKbn2.Location = New System.Drawing.Point(120, 8)
        Me.optKounaiinKbn2.Name = "optKounaiinKbn2"
        Me.optKounaiinKbn2.Size = New System.Drawing.Size(136, 24)
        Me.optKounaiinKbn2.TabIndex = 4
        Me.optKounaiinKbn2.Text = "坑内員ではない"
        '
        'optKounaiinKbn1
        '
        Me.optKounaiinKbn1.Checked = True
        Me.optKounaiinKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounaiinKbn1.Location = New System.Drawing.Point(16, 8)
        Me.optKounaiinKbn1.Name = "optKounaiinKbn1"
        Me.optKounaiinKbn1.Size = New System.Drawing.Size(96, 24)
        Me.optKounaiinKbn1.TabIndex = 4
        Me.optKounaiinKbn1.TabStop = True
        Me.optKounaiinKbn1.Text = "坑内員"
        '
        'optKounenHihokenshaKbngrp
        '
        Me.optKounenHihokenshaKbngrp.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.optKounenHihokenshaKbngrp.Controls.Add(Me.optKounenHihokenshaKbn1)
        Me.optKounenHihokenshaKbngrp.Controls.Add(Me.optKounenHihokenshaKbn2)
        Appearance56.ForeColor = System.Drawing.Color.Blue
        Me.optKounenHihokenshaKbngrp.HeaderAppearance = Appearance56
        Me.optKounenHihokenshaKbngrp.Location = New System.Drawing.Point(16, 16)
        Me.optKounenHihokenshaKbngrp.Name = "optKounenHihokenshaKbngrp"
        Me.optKounenHihokenshaKbngrp.Size = New System.Drawing.Size(386, 24)
        Me.optKounenHihokenshaKbngrp.TabIndex = 1
        '
        'optKounenHihokenshaKbn1
        '
        Me.optKounenHihokenshaKbn1.Checked = True
        Me.optKounenHihokenshaKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounenHihokenshaKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optKounenHihokenshaKbn1.Name = "optKounenHihokenshaKbn1"
        Me.optKounenHihokenshaKbn1.Size = New System.Drawing.Size(218, 24)
        Me.optKounenHihokenshaKbn1.TabIndex = 1
        Me.optKounenHihokenshaKbn1.TabStop = True
        Me.optKounenHihokenshaKbn1.Text = "被保険者(70歳被用者含む)"
        '
        'optKounenHihokenshaKbn2
        '
        Me.optKounenHihokenshaKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounenHihokenshaKbn2.Location = New System.Drawing.Point(232, 0)
        Me.optKounenHihokenshaKbn2.Name = "optKounenHihokenshaKbn2"
        Me.optKounenHihokenshaKbn2.Size = New System.Drawing.Size(153, 24)
        Me.optKounenHihokenshaKbn2.TabIndex = 1
        Me.optKounenHihokenshaKbn2.Text = "被保険者ではない"
        '
        'lblMemo
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblMemo.Appearance = Appearance57
        Me.lblMemo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMemo.JustifyFull = True
        Me.lblMemo.Location = New System.Drawing.Point(16, 104)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(488, 24)
        Me.lblMemo.TabIndex = 1769
        Me.lblMemo.Text = "※　平成21年10月から標準報酬が \500,000 から \510,000 に変更されます。"
        '
        'lblShainName
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance58
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1771
        '
        'lblBukaName
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance59
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1770
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance60.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance60
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 61
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 2
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        '
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 2
        Me.optShainSentaku2.Text = "在職"
        '
        'optShainSentaku3
        '
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 2
        Me.optShainSentaku3.Text = "退職"
        '
        'txtKenpoHoushu
        '
        Me.txtKenpoHoushu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKenpoHoushu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoHoushu.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKenpoHoushu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKenpoHoushu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKenpoHoushu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoHoushu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenpoHoushu.Format = New GrapeCity.Win.Input.NumberDisplayFormat(STR_FORMAT, "", "", "-", "", "0", "")
        Me.txtKenpoHoushu.Location = New System.Drawing.Point(184, 72)
        Me.txtKenpoHoushu.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKenpoHoushu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoHoushu.Name = "txtKenpoHoushu"
        Me.txtKenpoHoushu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKenpoHoushu.Size = New System.Drawing.Size(112, 24)
        Me.txtKenpoHoushu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.LeftBottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoHoushu.TabIndex = 3
        Me.txtKenpoHoushu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKenpoHoushu.Value = Nothing
        '
        'frmNkyShainShahoInfo
        '
        Me.Controls.Add(Me.gpbKounen)
        Me.Controls.Add(Me.txtKenpoHoushu)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbRosai)
        Me.Controls.Add(Me.gpbKoyou)
        Me.Controls.Add(Me.gpbKikin)
        Me.Controls.Add(Me.gpbKenpo)
        Me.Controls.Add(Me.txtKounenToukyu)
        Me.Controls.Add(Me.txtKenpoToukyu)
        Me.Controls.Add(Me.lblColon4)
        Me.Controls.Add(Me.btnJimushoHoken)
        Me.Controls.Add(Me.lblKounenToukyu)
        Me.Controls.Add(Me.lblColon3)
        Me.Controls.Add(Me.lblKenpoToukyu)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblKenpoHoushu)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.lblMemo)
        Me.Name = "frmNkyShainShahoInfo"
        Me.Controls.SetChildIndex(Me.lblMemo, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.lblKenpoHoushu, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.lblKenpoToukyu, 0)
        Me.Controls.SetChildIndex(Me.lblColon3, 0)
        Me.Controls.SetChildIndex(Me.lblKounenToukyu, 0)
        Me.Controls.SetChildIndex(Me.btnJimushoHoken, 0)
        Me.Controls.SetChildIndex(Me.lblColon4, 0)
        Me.Controls.SetChildIndex(Me.txtKenpoToukyu, 0)
        Me.Controls.SetChildIndex(Me.txtKounenToukyu, 0)
        Me.Controls.SetChildIndex(Me.gpbKenpo, 0)
        Me.Controls.SetChildIndex(Me.gpbKikin, 0)
        Me.Controls.SetChildIndex(Me.gpbKoyou, 0)
        Me.Controls.SetChildIndex(Me.gpbRosai, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.txtKenpoHoushu, 0)
        Me.Controls.SetChildIndex(Me.gpbKounen, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoToukyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenToukyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKenpo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKenpo.ResumeLayout(False)
        CType(Me.gpbKaigo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKaigo.ResumeLayout(False)
        CType(Me.txtKaigoHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKaigoShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKenpoShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKenpoHihokenshagrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optKenpoHihokenshagrp.ResumeLayout(False)
        CType(Me.gpbKikin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKikin.ResumeLayout(False)
        CType(Me.txtKikinKanyushaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKikinKakekin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKikinShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKikinHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optKikinHihokenshaKbngrp.ResumeLayout(False)
        CType(Me.gpbKoyou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKoyou.ResumeLayout(False)
        CType(Me.cboKoyouRoudouHokenKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyouHihokenshaCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyouHihokenshaCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyouHihokenshaCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyouShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKoyouHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optKoyouHihokenshaKbngrp.ResumeLayout(False)
        CType(Me.gpbRosai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRosai.ResumeLayout(False)
        CType(Me.gpbKounen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKounen.ResumeLayout(False)
        CType(Me.txtKounenCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKounenShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKounaiin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKounaiin.ResumeLayout(False)
        CType(Me.optKounenHihokenshaKbngrp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optKounenHihokenshaKbngrp.ResumeLayout(False)
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        CType(Me.txtKenpoHoushu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmNkyShainTsukinInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    '''<summary>
    ''' デザイナー サポートに必要なメソッドです。コード エディターを使用して
    ''' このメソッドの内容を変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainTsukinInfo))
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinKyori = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTsukinKyori = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblKm = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboTsukinKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbTsukin = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.gpbTsukinTeikiIgai = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblAsterisk = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblKotsuTsukinKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKotsuKikanKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.chkHendoTsukinhiInputKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.lblKotsuIgai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKotsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinhiKeisanKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optTsukinhiKeisanKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTsukinhiKeisanKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.txtKotsuTsukinhiJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTsukinhiJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblTsukinhi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinhiJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboHendoTsukinKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblTsukinhiKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKotsuTsukinhiKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboTsukinhiKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKotsuTsukinhi = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtTsukinhi = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.JalnorexLine14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.JalnorexLine12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.gpbTsukinTeiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdTsukinTeiki = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtTsukinTeiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.grbTsukinhiCaution = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblTsukinhiCaution = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinKyori2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTsukinKbnComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtChushajoDai = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChushajoDai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTsukinKyori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTsukinKbnID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTsukin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTsukin.SuspendLayout()
        CType(Me.gpbTsukinTeikiIgai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTsukinTeikiIgai.SuspendLayout()
        CType(Me.chkHendoTsukinhiInputKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.txtKotsuTsukinhiJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTsukinhiJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHendoTsukinKbnID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKotsuTsukinhiKoumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTsukinhiKoumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKotsuTsukinhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTsukinhi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTsukinTeiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTsukinTeiki.SuspendLayout()
        Me.dgdTsukinTeiki.SuspendLayout()
        CType(Me.shtTsukinTeiki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        CType(Me.grbTsukinhiCaution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTsukinhiCaution.SuspendLayout()
        CType(Me.txtChushajoDai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 15
        '
        'lblTeiseiMode
        '
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = Appearance11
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
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 16
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance125.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance125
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
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance75
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(33, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1723
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance23
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(96, 24)
        Me.lblMainTitle.TabIndex = 1722
        Me.lblMainTitle.Text = "通勤手当情報"
        '
        'lblTsukinKyori
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblTsukinKyori.Appearance = Appearance26
        Me.lblTsukinKyori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinKyori.JustifyFull = True
        Me.lblTsukinKyori.Location = New System.Drawing.Point(566, 61)
        Me.lblTsukinKyori.Name = "lblTsukinKyori"
        Me.lblTsukinKyori.Size = New System.Drawing.Size(67, 24)
        Me.lblTsukinKyori.TabIndex = 1728
        Me.lblTsukinKyori.Text = "通勤距離"
        '
        'lblColon2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance13
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(646, 61)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1729
        Me.lblColon2.Text = "："
        '
        'txtTsukinKyori
        '
        Me.txtTsukinKyori.CalculateValue = 0D
        Me.txtTsukinKyori.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtTsukinKyori.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtTsukinKyori.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinKyori.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinKyori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTsukinKyori.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinKyori.Location = New System.Drawing.Point(670, 61)
        Me.txtTsukinKyori.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtTsukinKyori.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTsukinKyori.Name = "txtTsukinKyori"
        Me.txtTsukinKyori.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTsukinKyori.Size = New System.Drawing.Size(88, 24)
        Me.txtTsukinKyori.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinKyori.TabIndex = 0
        Me.txtTsukinKyori.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTsukinKyori.Value = Nothing
        '
        'lblKm
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKm.Appearance = Appearance6
        Me.lblKm.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKm.JustifyFull = True
        Me.lblKm.Location = New System.Drawing.Point(766, 61)
        Me.lblKm.Name = "lblKm"
        Me.lblKm.Size = New System.Drawing.Size(24, 24)
        Me.lblKm.TabIndex = 1731
        Me.lblKm.Text = "km"
        '
        'lblTsukinKbnID
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblTsukinKbnID.Appearance = Appearance17
        Me.lblTsukinKbnID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinKbnID.JustifyFull = True
        Me.lblTsukinKbnID.Location = New System.Drawing.Point(259, 43)
        Me.lblTsukinKbnID.Name = "lblTsukinKbnID"
        Me.lblTsukinKbnID.Size = New System.Drawing.Size(67, 24)
        Me.lblTsukinKbnID.TabIndex = 1732
        Me.lblTsukinKbnID.Text = "通勤区分"
        '
        'cboTsukinKbnID
        '
        Me.cboTsukinKbnID.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboTsukinKbnID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTsukinKbnID.DropDownWidth = 268
        Me.cboTsukinKbnID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTsukinKbnID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboTsukinKbnID.Location = New System.Drawing.Point(158, 101)
        Me.cboTsukinKbnID.MaxDropDownItems = 100
        Me.cboTsukinKbnID.MenuCenterEnabled = True
        Me.cboTsukinKbnID.MenuLeftEnabled = True
        Me.cboTsukinKbnID.MenuRightEnabled = True
        Me.cboTsukinKbnID.Name = "cboTsukinKbnID"
        Me.cboTsukinKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.cboTsukinKbnID.Size = New System.Drawing.Size(268, 24)
        Me.cboTsukinKbnID.TabIndex = 8
        Me.cboTsukinKbnID.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboTsukinKbnID.Value = ""
        '
        'gpbTsukin
        '
        Me.gpbTsukin.Controls.Add(Me.gpbTsukinTeikiIgai)
        Me.gpbTsukin.Controls.Add(Me.gpbTsukinTeiki)
        Me.gpbTsukin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance81.ForeColor = System.Drawing.Color.Blue
        Me.gpbTsukin.HeaderAppearance = Appearance81
        Me.gpbTsukin.Location = New System.Drawing.Point(32, 108)
        Me.gpbTsukin.Name = "gpbTsukin"
        Me.gpbTsukin.Size = New System.Drawing.Size(792, 354)
        Me.gpbTsukin.TabIndex = 2
        Me.gpbTsukin.Text = "通勤費情報"
        '
        'gpbTsukinTeikiIgai
        '
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblAsterisk)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinComment)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine11)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine10)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine9)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine8)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine7)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine6)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine2)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine3)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine4)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine5)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine1)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblKotsuTsukinKbnID)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblKotsuKikanKbn)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.chkHendoTsukinhiInputKbn)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblKotsuIgai)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblKotsu)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinhiKeisanKbn)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexGroupBox1)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.txtKotsuTsukinhiJyogen)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.txtTsukinhiJyogen)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinhi)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinhiJyogen)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.cboHendoTsukinKbnID)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.cboTsukinKbnID)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinhiKoumoku)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.lblTsukinKbnID)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.cboKotsuTsukinhiKoumoku)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.cboTsukinhiKoumoku)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.txtKotsuTsukinhi)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.txtTsukinhi)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine14)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine13)
        Me.gpbTsukinTeikiIgai.Controls.Add(Me.JalnorexLine12)
        Appearance109.ForeColor = System.Drawing.Color.Blue
        Me.gpbTsukinTeikiIgai.HeaderAppearance = Appearance109
        Me.gpbTsukinTeikiIgai.Location = New System.Drawing.Point(16, 20)
        Me.gpbTsukinTeikiIgai.Name = "gpbTsukinTeikiIgai"
        Me.gpbTsukinTeikiIgai.Size = New System.Drawing.Size(768, 162)
        Me.gpbTsukinTeikiIgai.TabIndex = 0
        Me.gpbTsukinTeikiIgai.Text = "固定・変動通勤費情報(通勤定期以外)"
        '
        'lblAsterisk
        '
        Appearance86.TextVAlignAsString = "Middle"
        Me.lblAsterisk.Appearance = Appearance86
        Me.lblAsterisk.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblAsterisk.Location = New System.Drawing.Point(328, 43)
        Me.lblAsterisk.Name = "lblAsterisk"
        Me.lblAsterisk.Size = New System.Drawing.Size(40, 24)
        Me.lblAsterisk.TabIndex = 1754
        Me.lblAsterisk.Text = "(※)"
        '
        'lblTsukinComment
        '
        Appearance111.TextVAlignAsString = "Middle"
        Me.lblTsukinComment.Appearance = Appearance111
        Me.lblTsukinComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinComment.Location = New System.Drawing.Point(280, 16)
        Me.lblTsukinComment.Name = "lblTsukinComment"
        Me.lblTsukinComment.Size = New System.Drawing.Size(366, 24)
        Me.lblTsukinComment.TabIndex = 1754
        Me.lblTsukinComment.Text = "※令和8年3月31日以前支給分では旧通勤非課税で計算します。"
        '
        'JalnorexLine11
        '
        Me.JalnorexLine11.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine11.Location = New System.Drawing.Point(762, 40)
        Me.JalnorexLine11.Name = "JalnorexLine11"
        Me.JalnorexLine11.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine11.TabIndex = 1758
        Me.JalnorexLine11.TabStop = False
        '
        'JalnorexLine10
        '
        Me.JalnorexLine10.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine10.Location = New System.Drawing.Point(671, 40)
        Me.JalnorexLine10.Name = "JalnorexLine10"
        Me.JalnorexLine10.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine10.TabIndex = 1757
        Me.JalnorexLine10.TabStop = False
        '
        'JalnorexLine9
        '
        Me.JalnorexLine9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine9.Location = New System.Drawing.Point(516, 40)
        Me.JalnorexLine9.Name = "JalnorexLine9"
        Me.JalnorexLine9.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine9.TabIndex = 1756
        Me.JalnorexLine9.TabStop = False
        '
        'JalnorexLine8
        '
        Me.JalnorexLine8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine8.Location = New System.Drawing.Point(427, 40)
        Me.JalnorexLine8.Name = "JalnorexLine8"
        Me.JalnorexLine8.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine8.TabIndex = 1755
        Me.JalnorexLine8.TabStop = False
        '
        'JalnorexLine7
        '
        Me.JalnorexLine7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine7.Location = New System.Drawing.Point(155, 40)
        Me.JalnorexLine7.Name = "JalnorexLine7"
        Me.JalnorexLine7.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine7.TabIndex = 1754
        Me.JalnorexLine7.TabStop = False
        '
        'JalnorexLine6
        '
        Me.JalnorexLine6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine6.Location = New System.Drawing.Point(7, 40)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(1, 117)
        Me.JalnorexLine6.TabIndex = 1753
        Me.JalnorexLine6.TabStop = False
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine2.Location = New System.Drawing.Point(7, 98)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(756, 1)
        Me.JalnorexLine2.TabIndex = 1752
        Me.JalnorexLine2.TabStop = False
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine3.Location = New System.Drawing.Point(7, 127)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(756, 1)
        Me.JalnorexLine3.TabIndex = 1752
        Me.JalnorexLine3.TabStop = False
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine4.Location = New System.Drawing.Point(7, 40)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(756, 1)
        Me.JalnorexLine4.TabIndex = 1752
        Me.JalnorexLine4.TabStop = False
        '
        'JalnorexLine5
        '
        Me.JalnorexLine5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine5.Location = New System.Drawing.Point(7, 69)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(756, 1)
        Me.JalnorexLine5.TabIndex = 1752
        Me.JalnorexLine5.TabStop = False
        '
        'JalnorexLine1
        '
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine1.Location = New System.Drawing.Point(7, 156)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(756, 1)
        Me.JalnorexLine1.TabIndex = 1752
        Me.JalnorexLine1.TabStop = False
        '
        'lblKotsuTsukinKbnID
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKotsuTsukinKbnID.Appearance = Appearance1
        Me.lblKotsuTsukinKbnID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKotsuTsukinKbnID.Location = New System.Drawing.Point(158, 72)
        Me.lblKotsuTsukinKbnID.Name = "lblKotsuTsukinKbnID"
        Me.lblKotsuTsukinKbnID.Size = New System.Drawing.Size(270, 24)
        Me.lblKotsuTsukinKbnID.TabIndex = 1751
        Me.lblKotsuTsukinKbnID.Text = "交通機関又は有料道路 [150000円]"
        '
        'lblKotsuKikanKbn
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKotsuKikanKbn.Appearance = Appearance4
        Me.lblKotsuKikanKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKotsuKikanKbn.JustifyFull = True
        Me.lblKotsuKikanKbn.Location = New System.Drawing.Point(30, 43)
        Me.lblKotsuKikanKbn.Name = "lblKotsuKikanKbn"
        Me.lblKotsuKikanKbn.Size = New System.Drawing.Size(108, 24)
        Me.lblKotsuKikanKbn.TabIndex = 1750
        Me.lblKotsuKikanKbn.Text = "交通機関区分"
        '
        'chkHendoTsukinhiInputKbn
        '
        Me.chkHendoTsukinhiInputKbn.Location = New System.Drawing.Point(12, 130)
        Me.chkHendoTsukinhiInputKbn.Name = "chkHendoTsukinhiInputKbn"
        Me.chkHendoTsukinhiInputKbn.Size = New System.Drawing.Size(140, 24)
        Me.chkHendoTsukinhiInputKbn.TabIndex = 12
        Me.chkHendoTsukinhiInputKbn.Text = "給与明細で直接入力"
        '
        'lblKotsuIgai
        '
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKotsuIgai.Appearance = Appearance5
        Me.lblKotsuIgai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKotsuIgai.Location = New System.Drawing.Point(10, 102)
        Me.lblKotsuIgai.Name = "lblKotsuIgai"
        Me.lblKotsuIgai.Size = New System.Drawing.Size(146, 24)
        Me.lblKotsuIgai.TabIndex = 1749
        Me.lblKotsuIgai.Text = "交通機関・有料道路以外"
        '
        'lblKotsu
        '
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblKotsu.Appearance = Appearance39
        Me.lblKotsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKotsu.Location = New System.Drawing.Point(10, 73)
        Me.lblKotsu.Name = "lblKotsu"
        Me.lblKotsu.Size = New System.Drawing.Size(146, 24)
        Me.lblKotsu.TabIndex = 1748
        Me.lblKotsu.Text = "交通機関・有料道路"
        '
        'lblTsukinhiKeisanKbn
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTsukinhiKeisanKbn.Appearance = Appearance3
        Me.lblTsukinhiKeisanKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinhiKeisanKbn.JustifyFull = True
        Me.lblTsukinhiKeisanKbn.Location = New System.Drawing.Point(16, 16)
        Me.lblTsukinhiKeisanKbn.Name = "lblTsukinhiKeisanKbn"
        Me.lblTsukinhiKeisanKbn.Size = New System.Drawing.Size(80, 24)
        Me.lblTsukinhiKeisanKbn.TabIndex = 1445
        Me.lblTsukinhiKeisanKbn.Text = "通勤費計算"
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox1.Controls.Add(Me.optTsukinhiKeisanKbn2)
        Me.JalnorexGroupBox1.Controls.Add(Me.optTsukinhiKeisanKbn1)
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance12
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(128, 16)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(192, 24)
        Me.JalnorexGroupBox1.TabIndex = 0
        '
        'optTsukinhiKeisanKbn2
        '
        Me.optTsukinhiKeisanKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTsukinhiKeisanKbn2.Location = New System.Drawing.Point(74, 0)
        Me.optTsukinhiKeisanKbn2.Name = "optTsukinhiKeisanKbn2"
        Me.optTsukinhiKeisanKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optTsukinhiKeisanKbn2.TabIndex = 4
        Me.optTsukinhiKeisanKbn2.Text = "変動"
        '
        'optTsukinhiKeisanKbn1
        '
        Me.optTsukinhiKeisanKbn1.Checked = True
        Me.optTsukinhiKeisanKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTsukinhiKeisanKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optTsukinhiKeisanKbn1.Name = "optTsukinhiKeisanKbn1"
        Me.optTsukinhiKeisanKbn1.Size = New System.Drawing.Size(72, 24)
        Me.optTsukinhiKeisanKbn1.TabIndex = 3
        Me.optTsukinhiKeisanKbn1.TabStop = True
        Me.optTsukinhiKeisanKbn1.Text = "固定"
        '
        'txtKotsuTsukinhiJyogen
        '
        Me.txtKotsuTsukinhiJyogen.CalculateValue = 0D
        Me.txtKotsuTsukinhiJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtKotsuTsukinhiJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKotsuTsukinhiJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKotsuTsukinhiJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuTsukinhiJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKotsuTsukinhiJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKotsuTsukinhiJyogen.Location = New System.Drawing.Point(674, 72)
        Me.txtKotsuTsukinhiJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKotsuTsukinhiJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKotsuTsukinhiJyogen.Name = "txtKotsuTsukinhiJyogen"
        Me.txtKotsuTsukinhiJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtKotsuTsukinhiJyogen.Size = New System.Drawing.Size(86, 24)
        Me.txtKotsuTsukinhiJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuTsukinhiJyogen.TabIndex = 7
        Me.txtKotsuTsukinhiJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKotsuTsukinhiJyogen.Value = Nothing
        '
        'txtTsukinhiJyogen
        '
        Me.txtTsukinhiJyogen.CalculateValue = 0D
        Me.txtTsukinhiJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtTsukinhiJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtTsukinhiJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinhiJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinhiJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTsukinhiJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinhiJyogen.Location = New System.Drawing.Point(674, 101)
        Me.txtTsukinhiJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtTsukinhiJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTsukinhiJyogen.Name = "txtTsukinhiJyogen"
        Me.txtTsukinhiJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTsukinhiJyogen.Size = New System.Drawing.Size(86, 24)
        Me.txtTsukinhiJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinhiJyogen.TabIndex = 11
        Me.txtTsukinhiJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTsukinhiJyogen.Value = Nothing
        '
        'lblTsukinhi
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTsukinhi.Appearance = Appearance2
        Me.lblTsukinhi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinhi.JustifyFull = True
        Me.lblTsukinhi.Location = New System.Drawing.Point(432, 43)
        Me.lblTsukinhi.Name = "lblTsukinhi"
        Me.lblTsukinhi.Size = New System.Drawing.Size(80, 24)
        Me.lblTsukinhi.TabIndex = 1663
        Me.lblTsukinhi.Text = "通勤費"
        '
        'lblTsukinhiJyogen
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblTsukinhiJyogen.Appearance = Appearance7
        Me.lblTsukinhiJyogen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinhiJyogen.JustifyFull = True
        Me.lblTsukinhiJyogen.Location = New System.Drawing.Point(673, 43)
        Me.lblTsukinhiJyogen.Name = "lblTsukinhiJyogen"
        Me.lblTsukinhiJyogen.Size = New System.Drawing.Size(88, 24)
        Me.lblTsukinhiJyogen.TabIndex = 1747
        Me.lblTsukinhiJyogen.Text = "通勤費上限額"
        '
        'cboHendoTsukinKbnID
        '
        Me.cboHendoTsukinKbnID.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboHendoTsukinKbnID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHendoTsukinKbnID.DropDownWidth = 268
        Me.cboHendoTsukinKbnID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHendoTsukinKbnID.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboHendoTsukinKbnID.Location = New System.Drawing.Point(158, 130)
        Me.cboHendoTsukinKbnID.MaxDropDownItems = 100
        Me.cboHendoTsukinKbnID.MenuCenterEnabled = True
        Me.cboHendoTsukinKbnID.MenuLeftEnabled = True
        Me.cboHendoTsukinKbnID.MenuRightEnabled = True
        Me.cboHendoTsukinKbnID.Name = "cboHendoTsukinKbnID"
        Me.cboHendoTsukinKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.cboHendoTsukinKbnID.Size = New System.Drawing.Size(268, 24)
        Me.cboHendoTsukinKbnID.TabIndex = 13
        Me.cboHendoTsukinKbnID.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboHendoTsukinKbnID.Value = ""
        '
        'lblTsukinhiKoumoku
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblTsukinhiKoumoku.Appearance = Appearance8
        Me.lblTsukinhiKoumoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinhiKoumoku.JustifyFull = True
        Me.lblTsukinhiKoumoku.Location = New System.Drawing.Point(554, 43)
        Me.lblTsukinhiKoumoku.Name = "lblTsukinhiKoumoku"
        Me.lblTsukinhiKoumoku.Size = New System.Drawing.Size(80, 24)
        Me.lblTsukinhiKoumoku.TabIndex = 1672
        Me.lblTsukinhiKoumoku.Text = "計算対象"
        '
        'cboKotsuTsukinhiKoumoku
        '
        Me.cboKotsuTsukinhiKoumoku.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKotsuTsukinhiKoumoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKotsuTsukinhiKoumoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKotsuTsukinhiKoumoku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKotsuTsukinhiKoumoku.Location = New System.Drawing.Point(518, 72)
        Me.cboKotsuTsukinhiKoumoku.MaxDropDownItems = 20
        Me.cboKotsuTsukinhiKoumoku.Name = "cboKotsuTsukinhiKoumoku"
        Me.cboKotsuTsukinhiKoumoku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.cboKotsuTsukinhiKoumoku.Size = New System.Drawing.Size(152, 24)
        Me.cboKotsuTsukinhiKoumoku.TabIndex = 6
        Me.cboKotsuTsukinhiKoumoku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKotsuTsukinhiKoumoku.Value = ""
        '
        'cboTsukinhiKoumoku
        '
        Me.cboTsukinhiKoumoku.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboTsukinhiKoumoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTsukinhiKoumoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTsukinhiKoumoku.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboTsukinhiKoumoku.Location = New System.Drawing.Point(518, 101)
        Me.cboTsukinhiKoumoku.MaxDropDownItems = 20
        Me.cboTsukinhiKoumoku.Name = "cboTsukinhiKoumoku"
        Me.cboTsukinhiKoumoku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.cboTsukinhiKoumoku.Size = New System.Drawing.Size(152, 24)
        Me.cboTsukinhiKoumoku.TabIndex = 10
        Me.cboTsukinhiKoumoku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboTsukinhiKoumoku.Value = ""
        '
        'txtKotsuTsukinhi
        '
        Me.txtKotsuTsukinhi.CalculateValue = 0D
        Me.txtKotsuTsukinhi.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtKotsuTsukinhi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKotsuTsukinhi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKotsuTsukinhi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuTsukinhi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKotsuTsukinhi.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKotsuTsukinhi.Location = New System.Drawing.Point(429, 72)
        Me.txtKotsuTsukinhi.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKotsuTsukinhi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKotsuTsukinhi.Name = "txtKotsuTsukinhi"
        Me.txtKotsuTsukinhi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtKotsuTsukinhi.Size = New System.Drawing.Size(86, 24)
        Me.txtKotsuTsukinhi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtKotsuTsukinhi.TabIndex = 5
        Me.txtKotsuTsukinhi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKotsuTsukinhi.Value = Nothing
        '
        'txtTsukinhi
        '
        Me.txtTsukinhi.CalculateValue = 0D
        Me.txtTsukinhi.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtTsukinhi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtTsukinhi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinhi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinhi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTsukinhi.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtTsukinhi.Location = New System.Drawing.Point(429, 101)
        Me.txtTsukinhi.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtTsukinhi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTsukinhi.Name = "txtTsukinhi"
        Me.txtTsukinhi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTsukinhi.Size = New System.Drawing.Size(86, 24)
        Me.txtTsukinhi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinhi.TabIndex = 9
        Me.txtTsukinhi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTsukinhi.Value = Nothing
        '
        'JalnorexLine14
        '
        Me.JalnorexLine14.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Corner
        Me.JalnorexLine14.Location = New System.Drawing.Point(671, 127)
        Me.JalnorexLine14.Name = "JalnorexLine14"
        Me.JalnorexLine14.Size = New System.Drawing.Size(90, 29)
        Me.JalnorexLine14.TabIndex = 1759
        Me.JalnorexLine14.TabStop = False
        '
        'JalnorexLine13
        '
        Me.JalnorexLine13.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Corner
        Me.JalnorexLine13.Location = New System.Drawing.Point(516, 127)
        Me.JalnorexLine13.Name = "JalnorexLine13"
        Me.JalnorexLine13.Size = New System.Drawing.Size(156, 29)
        Me.JalnorexLine13.TabIndex = 1759
        Me.JalnorexLine13.TabStop = False
        '
        'JalnorexLine12
        '
        Me.JalnorexLine12.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Corner
        Me.JalnorexLine12.Location = New System.Drawing.Point(427, 127)
        Me.JalnorexLine12.Name = "JalnorexLine12"
        Me.JalnorexLine12.Size = New System.Drawing.Size(90, 29)
        Me.JalnorexLine12.TabIndex = 1759
        Me.JalnorexLine12.TabStop = False
        '
        'gpbTsukinTeiki
        '
        Me.gpbTsukinTeiki.Controls.Add(Me.linRight)
        Me.gpbTsukinTeiki.Controls.Add(Me.linLeft)
        Me.gpbTsukinTeiki.Controls.Add(Me.linBottom)
        Me.gpbTsukinTeiki.Controls.Add(Me.linTop)
        Me.gpbTsukinTeiki.Controls.Add(Me.dgdTsukinTeiki)
        Appearance37.ForeColor = System.Drawing.Color.Blue
        Me.gpbTsukinTeiki.HeaderAppearance = Appearance37
        Me.gpbTsukinTeiki.Location = New System.Drawing.Point(16, 186)
        Me.gpbTsukinTeiki.Name = "gpbTsukinTeiki"
        Me.gpbTsukinTeiki.Size = New System.Drawing.Size(768, 162)
        Me.gpbTsukinTeiki.TabIndex = 1
        Me.gpbTsukinTeiki.Text = "通勤定期情報"
        '
        'linRight
        '
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(749, 22)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 120)
        Me.linRight.TabIndex = 1653
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 22)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 120)
        Me.linLeft.TabIndex = 1652
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 141)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(734, 1)
        Me.linBottom.TabIndex = 1651
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(16, 22)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(734, 1)
        Me.linTop.TabIndex = 1650
        Me.linTop.TabStop = False
        '
        'dgdTsukinTeiki
        '
        Me.dgdTsukinTeiki.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdTsukinTeiki.Controls.Add(Me.shtTsukinTeiki)
        Me.dgdTsukinTeiki.KeepHighlighted = False
        Me.dgdTsukinTeiki.Location = New System.Drawing.Point(16, 22)
        Me.dgdTsukinTeiki.Name = "dgdTsukinTeiki"
        Me.dgdTsukinTeiki.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdTsukinTeiki.ShowTabs = False
        Me.dgdTsukinTeiki.Size = New System.Drawing.Size(734, 120)
        Me.dgdTsukinTeiki.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdTsukinTeiki.TabIndex = 10
        '
        'shtTsukinTeiki
        '
        Me.shtTsukinTeiki.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtTsukinTeiki.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtTsukinTeiki.Data = CType(resources.GetObject("shtTsukinTeiki.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtTsukinTeiki.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Searchable
        Me.shtTsukinTeiki.HoldBackColor = System.Drawing.Color.Empty
        Me.shtTsukinTeiki.HoldForeColor = System.Drawing.Color.Empty
        Me.shtTsukinTeiki.Location = New System.Drawing.Point(0, 0)
        Me.shtTsukinTeiki.Name = "shtTsukinTeiki"
        Me.shtTsukinTeiki.Size = New System.Drawing.Size(734, 120)
        Me.shtTsukinTeiki.TabIndex = 14
        Me.shtTsukinTeiki.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblShainName
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance9
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1735
        '
        'lblBukaName
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance10
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1734
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance80.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance80
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 17
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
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
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 1
        Me.optShainSentaku2.Text = "在職"
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 0
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        '
        'grbTsukinhiCaution
        '
        Me.grbTsukinhiCaution.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grbTsukinhiCaution.Controls.Add(Me.lblTsukinhiCaution)
        Me.grbTsukinhiCaution.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.grbTsukinhiCaution.ForeColor = System.Drawing.Color.Red
        Appearance85.ForeColor = System.Drawing.Color.Blue
        Me.grbTsukinhiCaution.HeaderAppearance = Appearance85
        Me.grbTsukinhiCaution.Location = New System.Drawing.Point(72, 463)
        Me.grbTsukinhiCaution.Name = "grbTsukinhiCaution"
        Me.grbTsukinhiCaution.Size = New System.Drawing.Size(708, 56)
        Me.grbTsukinhiCaution.TabIndex = 1739
        Me.grbTsukinhiCaution.Visible = False
        '
        'lblTsukinhiCaution
        '
        Appearance82.TextVAlignAsString = "Middle"
        Me.lblTsukinhiCaution.Appearance = Appearance82
        Me.lblTsukinhiCaution.AutoSize = True
        Me.lblTsukinhiCaution.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTsukinhiCaution.Location = New System.Drawing.Point(0, 0)
        Me.lblTsukinhiCaution.Name = "lblTsukinhiCaution"
        Me.lblTsukinhiCaution.Size = New System.Drawing.Size(708, 54)
        Me.lblTsukinhiCaution.TabIndex = 1644
        Me.lblTsukinhiCaution.Text = "※注意" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "前年に支給された｢通勤定期情報｣が変更されました。前年の｢通勤定期情報｣を、支給した金額にあわせて訂正し" & _
    "てください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（例）前年10月に６ヵ月分 60,000円を支給していたが、本年２月から通勤定期の変更があった場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　前年の｢通勤定期" & _
    "情報｣の｢月数｣""６""を""４""（前年10月～本年1月の４ヵ月）、｢支給額｣""60,000""を""40,000""に訂正してく" & _
    "ださい。"
        '
        'lblTsukinKyori2
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblTsukinKyori2.Appearance = Appearance76
        Me.lblTsukinKyori2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinKyori2.JustifyFull = True
        Me.lblTsukinKyori2.Location = New System.Drawing.Point(389, 64)
        Me.lblTsukinKyori2.Name = "lblTsukinKyori2"
        Me.lblTsukinKyori2.Size = New System.Drawing.Size(166, 18)
        Me.lblTsukinKyori2.TabIndex = 1728
        Me.lblTsukinKyori2.Text = "交通機関又は有料道路以外"
        '
        'lblTsukinKbnComment
        '
        Appearance74.ForeColor = System.Drawing.Color.Red
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblTsukinKbnComment.Appearance = Appearance74
        Me.lblTsukinKbnComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukinKbnComment.Location = New System.Drawing.Point(126, 91)
        Me.lblTsukinKbnComment.Name = "lblTsukinKbnComment"
        Me.lblTsukinKbnComment.Size = New System.Drawing.Size(437, 24)
        Me.lblTsukinKbnComment.TabIndex = 1746
        Me.lblTsukinKbnComment.Text = "通勤区分の「駐」については駐車場代の非課税額を含む場合に選択してください。"
        '
        'lblYen
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblYen.Appearance = Appearance14
        Me.lblYen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYen.JustifyFull = True
        Me.lblYen.Location = New System.Drawing.Point(766, 91)
        Me.lblYen.Name = "lblYen"
        Me.lblYen.Size = New System.Drawing.Size(24, 24)
        Me.lblYen.TabIndex = 1753
        Me.lblYen.Text = "円"
        '
        'txtChushajoDai
        '
        Me.txtChushajoDai.CalculateValue = 0D
        Me.txtChushajoDai.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtChushajoDai.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtChushajoDai.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtChushajoDai.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtChushajoDai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChushajoDai.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtChushajoDai.Location = New System.Drawing.Point(670, 91)
        Me.txtChushajoDai.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtChushajoDai.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChushajoDai.Name = "txtChushajoDai"
        Me.txtChushajoDai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtChushajoDai.Size = New System.Drawing.Size(88, 24)
        Me.txtChushajoDai.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtChushajoDai.TabIndex = 1
        Me.txtChushajoDai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtChushajoDai.Value = Nothing
        '
        'lblColon3
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance15
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(646, 91)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1752
        Me.lblColon3.Text = "："
        '
        'lblChushajoDai
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblChushajoDai.Appearance = Appearance16
        Me.lblChushajoDai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblChushajoDai.JustifyFull = True
        Me.lblChushajoDai.Location = New System.Drawing.Point(566, 91)
        Me.lblChushajoDai.Name = "lblChushajoDai"
        Me.lblChushajoDai.Size = New System.Drawing.Size(67, 24)
        Me.lblChushajoDai.TabIndex = 1751
        Me.lblChushajoDai.Text = "駐車場代"
        '
        'frmNkyShainTsukinInfo
        '
        Me.Controls.Add(Me.lblYen)
        Me.Controls.Add(Me.txtChushajoDai)
        Me.Controls.Add(Me.lblColon3)
        Me.Controls.Add(Me.lblChushajoDai)
        Me.Controls.Add(Me.lblTsukinKbnComment)
        Me.Controls.Add(Me.grbTsukinhiCaution)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.gpbTsukin)
        Me.Controls.Add(Me.lblKm)
        Me.Controls.Add(Me.txtTsukinKyori)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblTsukinKyori2)
        Me.Controls.Add(Me.lblTsukinKyori)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.lblBukaName)
        Me.Name = "frmNkyShainTsukinInfo"
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.lblTsukinKyori, 0)
        Me.Controls.SetChildIndex(Me.lblTsukinKyori2, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.txtTsukinKyori, 0)
        Me.Controls.SetChildIndex(Me.lblKm, 0)
        Me.Controls.SetChildIndex(Me.gpbTsukin, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.grbTsukinhiCaution, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblTsukinKbnComment, 0)
        Me.Controls.SetChildIndex(Me.lblChushajoDai, 0)
        Me.Controls.SetChildIndex(Me.lblColon3, 0)
        Me.Controls.SetChildIndex(Me.txtChushajoDai, 0)
        Me.Controls.SetChildIndex(Me.lblYen, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinKyori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTsukinKbnID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTsukin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTsukin.ResumeLayout(False)
        CType(Me.gpbTsukinTeikiIgai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTsukinTeikiIgai.ResumeLayout(False)
        CType(Me.chkHendoTsukinhiInputKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.txtKotsuTsukinhiJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinhiJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHendoTsukinKbnID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKotsuTsukinhiKoumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTsukinhiKoumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKotsuTsukinhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinhi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTsukinTeiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTsukinTeiki.ResumeLayout(False)
        Me.dgdTsukinTeiki.ResumeLayout(False)
        CType(Me.shtTsukinTeiki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        CType(Me.grbTsukinhiCaution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTsukinhiCaution.ResumeLayout(False)
        Me.grbTsukinhiCaution.PerformLayout()
        CType(Me.txtChushajoDai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmNkyShainFurikomiShoyoInfo
    Inherits frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim JalnorexAppearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim JalnorexAppearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnKyuyoCopy = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.gpbFurikomi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblFurikomiComment2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtBankName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFurikomi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFurikomi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShitenNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtShitenName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtShitenCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtBankNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtKozaNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKozaName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShitenNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBankNameFurigana2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKozaCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKozaShubetsu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtBankCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKozaName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaShubetsu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShitenCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBankCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbFurikomi1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtBankName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShitenNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtShitenName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtShitenCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtBankNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor()
        Me.txtKozaNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKozaName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShitenNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBankNameFurigana1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKozaCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKozaShubetsu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtBankCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKozaName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaShubetsu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShitenCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBankCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKozaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoza = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtFurikomiBankID = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShitenName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFurikomiBank = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbKyuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKyuyo.SuspendLayout()
        CType(Me.gpbFurikomi2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFurikomi2.SuspendLayout()
        CType(Me.txtBankName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFurikomi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenNameFurigana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankNameFurigana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaNameFurigana2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKozaShubetsu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFurikomi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFurikomi1.SuspendLayout()
        CType(Me.txtBankName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenNameFurigana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankNameFurigana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaNameFurigana1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKozaShubetsu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBankCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFurikomiBankID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShitenName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F5KeyText = "上書切替"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 561)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Padding = New System.Windows.Forms.Padding(1)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        Me.lblKoteGuide.TabIndex = 500
        Me.lblKoteGuide.TabStop = False
        '
        'gpbKyuyo
        '
        Me.gpbKyuyo.Controls.Add(Me.btnKyuyoCopy)
        Me.gpbKyuyo.Controls.Add(Me.gpbFurikomi2)
        Me.gpbKyuyo.Controls.Add(Me.gpbFurikomi1)
        Me.gpbKyuyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        JalnorexAppearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbKyuyo.HeaderAppearance = JalnorexAppearance11
        Me.gpbKyuyo.Location = New System.Drawing.Point(8, 144)
        Me.gpbKyuyo.Name = "gpbKyuyo"
        Me.gpbKyuyo.Size = New System.Drawing.Size(976, 392)
        Me.gpbKyuyo.TabIndex = 4
        Me.gpbKyuyo.Text = "賞与振込情報"
        '
        'btnKyuyoCopy
        '
        Me.btnKyuyoCopy.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnKyuyoCopy.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKyuyoCopy.Location = New System.Drawing.Point(8, 24)
        Me.btnKyuyoCopy.Name = "btnKyuyoCopy"
        Me.btnKyuyoCopy.Size = New System.Drawing.Size(104, 24)
        Me.btnKyuyoCopy.TabIndex = 1
        Me.btnKyuyoCopy.Text = "給与から複写"
        Me.btnKyuyoCopy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbFurikomi2
        '
        Me.gpbFurikomi2.Controls.Add(Me.lblFurikomiComment2)
        Me.gpbFurikomi2.Controls.Add(Me.txtBankName2)
        Me.gpbFurikomi2.Controls.Add(Me.txtFurikomi2)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon20)
        Me.gpbFurikomi2.Controls.Add(Me.lblFurikomi2)
        Me.gpbFurikomi2.Controls.Add(Me.txtShitenNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.txtShitenName2)
        Me.gpbFurikomi2.Controls.Add(Me.txtShitenCode2)
        Me.gpbFurikomi2.Controls.Add(Me.txtBankNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.txtKozaNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon19)
        Me.gpbFurikomi2.Controls.Add(Me.lblKozaNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.txtKozaName2)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon15)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon13)
        Me.gpbFurikomi2.Controls.Add(Me.lblShitenNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.lblBankNameFurigana2)
        Me.gpbFurikomi2.Controls.Add(Me.txtKozaCode2)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon17)
        Me.gpbFurikomi2.Controls.Add(Me.lblKozaCode2)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon18)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon16)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon14)
        Me.gpbFurikomi2.Controls.Add(Me.lblColon12)
        Me.gpbFurikomi2.Controls.Add(Me.cboKozaShubetsu2)
        Me.gpbFurikomi2.Controls.Add(Me.txtBankCode2)
        Me.gpbFurikomi2.Controls.Add(Me.lblKozaName2)
        Me.gpbFurikomi2.Controls.Add(Me.lblKozaShubetsu2)
        Me.gpbFurikomi2.Controls.Add(Me.lblShitenCode2)
        Me.gpbFurikomi2.Controls.Add(Me.lblBankCode2)
        Me.gpbFurikomi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        JalnorexAppearance37.ForeColor = System.Drawing.Color.Blue
        Me.gpbFurikomi2.HeaderAppearance = JalnorexAppearance37
        Me.gpbFurikomi2.Location = New System.Drawing.Point(8, 208)
        Me.gpbFurikomi2.Name = "gpbFurikomi2"
        Me.gpbFurikomi2.Size = New System.Drawing.Size(960, 176)
        Me.gpbFurikomi2.TabIndex = 3
        Me.gpbFurikomi2.Text = "振込先２"
        '
        'lblFurikomiComment2
        '
        JalnorexAppearance5.TextVAlignAsString = "Middle"
        Me.lblFurikomiComment2.Appearance = JalnorexAppearance5
        Me.lblFurikomiComment2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFurikomiComment2.Location = New System.Drawing.Point(248, 144)
        Me.lblFurikomiComment2.Name = "lblFurikomiComment2"
        Me.lblFurikomiComment2.Size = New System.Drawing.Size(704, 24)
        Me.lblFurikomiComment2.TabIndex = 1685
        '
        'txtBankName2
        '
        Me.txtBankName2.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtBankName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBankName2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBankName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName2.Location = New System.Drawing.Point(167, 16)
        Me.txtBankName2.MaxLength = 40
        Me.txtBankName2.Name = "txtBankName2"
        Me.txtBankName2.ReadOnly = True
        Me.txtBankName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankName2.Size = New System.Drawing.Size(320, 24)
        Me.txtBankName2.TabIndex = 1683
        Me.txtBankName2.TabStop = False
        Me.txtBankName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtFurikomi2
        '
        Me.txtFurikomi2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFurikomi2.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtFurikomi2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtFurikomi2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtFurikomi2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFurikomi2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFurikomi2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtFurikomi2.Location = New System.Drawing.Point(128, 144)
        Me.txtFurikomi2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtFurikomi2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFurikomi2.Name = "txtFurikomi2"
        Me.txtFurikomi2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtFurikomi2.Size = New System.Drawing.Size(112, 24)
        Me.txtFurikomi2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFurikomi2.TabIndex = 24
        Me.txtFurikomi2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFurikomi2.Value = Nothing
        '
        'lblColon20
        '
        JalnorexAppearance4.TextVAlignAsString = "Middle"
        Me.lblColon20.Appearance = JalnorexAppearance4
        Me.lblColon20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon20.JustifyFull = True
        Me.lblColon20.Location = New System.Drawing.Point(104, 144)
        Me.lblColon20.Name = "lblColon20"
        Me.lblColon20.Size = New System.Drawing.Size(16, 24)
        Me.lblColon20.TabIndex = 1682
        Me.lblColon20.Text = "："
        '
        'lblFurikomi2
        '
        JalnorexAppearance7.TextVAlignAsString = "Middle"
        Me.lblFurikomi2.Appearance = JalnorexAppearance7
        Me.lblFurikomi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFurikomi2.JustifyFull = True
        Me.lblFurikomi2.Location = New System.Drawing.Point(16, 144)
        Me.lblFurikomi2.Name = "lblFurikomi2"
        Me.lblFurikomi2.Size = New System.Drawing.Size(80, 24)
        Me.lblFurikomi2.TabIndex = 1681
        Me.lblFurikomi2.Text = "振込金額"
        '
        'txtShitenNameFurigana2
        '
        Me.txtShitenNameFurigana2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenNameFurigana2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenNameFurigana2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenNameFurigana2.Format = "H"
        Me.txtShitenNameFurigana2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShitenNameFurigana2.Location = New System.Drawing.Point(632, 48)
        Me.txtShitenNameFurigana2.MaxLength = 20
        Me.txtShitenNameFurigana2.Name = "txtShitenNameFurigana2"
        Me.txtShitenNameFurigana2.ReadOnly = True
        Me.txtShitenNameFurigana2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenNameFurigana2.Size = New System.Drawing.Size(320, 24)
        Me.txtShitenNameFurigana2.TabIndex = 19
        Me.txtShitenNameFurigana2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenName2
        '
        Me.txtShitenName2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShitenName2.Location = New System.Drawing.Point(167, 48)
        Me.txtShitenName2.MaxLength = 20
        Me.txtShitenName2.Name = "txtShitenName2"
        Me.txtShitenName2.ReadOnly = True
        Me.txtShitenName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenName2.Size = New System.Drawing.Size(320, 24)
        Me.txtShitenName2.TabIndex = 18
        Me.txtShitenName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenCode2
        '
        Me.txtShitenCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenCode2.Format = "9"
        Me.txtShitenCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitenCode2.Location = New System.Drawing.Point(128, 48)
        Me.txtShitenCode2.MaxLength = 3
        Me.txtShitenCode2.Name = "txtShitenCode2"
        Me.txtShitenCode2.ReadOnly = True
        Me.txtShitenCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenCode2.Size = New System.Drawing.Size(40, 24)
        Me.txtShitenCode2.TabIndex = 17
        Me.txtShitenCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtBankNameFurigana2
        '
        Me.txtBankNameFurigana2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankNameFurigana2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankNameFurigana2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBankNameFurigana2.Format = "H"
        Me.txtBankNameFurigana2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtBankNameFurigana2.Location = New System.Drawing.Point(632, 16)
        Me.txtBankNameFurigana2.MaxLength = 40
        Me.txtBankNameFurigana2.Name = "txtBankNameFurigana2"
        Me.txtBankNameFurigana2.ReadOnly = True
        Me.txtBankNameFurigana2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankNameFurigana2.Size = New System.Drawing.Size(320, 24)
        Me.txtBankNameFurigana2.TabIndex = 16
        Me.txtBankNameFurigana2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKozaNameFurigana2
        '
        Me.txtKozaNameFurigana2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaNameFurigana2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaNameFurigana2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaNameFurigana2.Format = "H"
        Me.txtKozaNameFurigana2.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKozaNameFurigana2.Location = New System.Drawing.Point(632, 112)
        Me.txtKozaNameFurigana2.MaxLength = 50
        Me.txtKozaNameFurigana2.Name = "txtKozaNameFurigana2"
        Me.txtKozaNameFurigana2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaNameFurigana2.Size = New System.Drawing.Size(320, 24)
        Me.txtKozaNameFurigana2.TabIndex = 23
        Me.txtKozaNameFurigana2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon19
        '
        JalnorexAppearance6.TextVAlignAsString = "Middle"
        Me.lblColon19.Appearance = JalnorexAppearance6
        Me.lblColon19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon19.JustifyFull = True
        Me.lblColon19.Location = New System.Drawing.Point(616, 112)
        Me.lblColon19.Name = "lblColon19"
        Me.lblColon19.Size = New System.Drawing.Size(16, 24)
        Me.lblColon19.TabIndex = 1674
        Me.lblColon19.Text = "："
        '
        'lblKozaNameFurigana2
        '
        JalnorexAppearance10.TextVAlignAsString = "Middle"
        Me.lblKozaNameFurigana2.Appearance = JalnorexAppearance10
        Me.lblKozaNameFurigana2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaNameFurigana2.JustifyFull = True
        Me.lblKozaNameFurigana2.Location = New System.Drawing.Point(504, 112)
        Me.lblKozaNameFurigana2.Name = "lblKozaNameFurigana2"
        Me.lblKozaNameFurigana2.Size = New System.Drawing.Size(104, 24)
        Me.lblKozaNameFurigana2.TabIndex = 1673
        Me.lblKozaNameFurigana2.Text = "口座名義フリガナ"
        '
        'txtKozaName2
        '
        Me.txtKozaName2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKozaName2.Location = New System.Drawing.Point(128, 112)
        Me.txtKozaName2.MaxLength = 50
        Me.txtKozaName2.Name = "txtKozaName2"
        Me.txtKozaName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaName2.Size = New System.Drawing.Size(360, 24)
        Me.txtKozaName2.TabIndex = 22
        Me.txtKozaName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon15
        '
        JalnorexAppearance13.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = JalnorexAppearance13
        Me.lblColon15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon15.JustifyFull = True
        Me.lblColon15.Location = New System.Drawing.Point(616, 48)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(16, 24)
        Me.lblColon15.TabIndex = 1671
        Me.lblColon15.Text = "："
        '
        'lblColon13
        '
        JalnorexAppearance25.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = JalnorexAppearance25
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(616, 16)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 1670
        Me.lblColon13.Text = "："
        '
        'lblShitenNameFurigana2
        '
        JalnorexAppearance36.TextVAlignAsString = "Middle"
        Me.lblShitenNameFurigana2.Appearance = JalnorexAppearance36
        Me.lblShitenNameFurigana2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShitenNameFurigana2.JustifyFull = True
        Me.lblShitenNameFurigana2.Location = New System.Drawing.Point(528, 48)
        Me.lblShitenNameFurigana2.Name = "lblShitenNameFurigana2"
        Me.lblShitenNameFurigana2.Size = New System.Drawing.Size(80, 24)
        Me.lblShitenNameFurigana2.TabIndex = 1669
        Me.lblShitenNameFurigana2.Text = "支店フリガナ"
        '
        'lblBankNameFurigana2
        '
        JalnorexAppearance28.TextVAlignAsString = "Middle"
        Me.lblBankNameFurigana2.Appearance = JalnorexAppearance28
        Me.lblBankNameFurigana2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBankNameFurigana2.JustifyFull = True
        Me.lblBankNameFurigana2.Location = New System.Drawing.Point(528, 16)
        Me.lblBankNameFurigana2.Name = "lblBankNameFurigana2"
        Me.lblBankNameFurigana2.Size = New System.Drawing.Size(80, 24)
        Me.lblBankNameFurigana2.TabIndex = 1668
        Me.lblBankNameFurigana2.Text = "銀行フリガナ"
        '
        'txtKozaCode2
        '
        Me.txtKozaCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtKozaCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaCode2.Format = "9"
        Me.txtKozaCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKozaCode2.Location = New System.Drawing.Point(328, 80)
        Me.txtKozaCode2.MaxLength = 7
        Me.txtKozaCode2.Name = "txtKozaCode2"
        Me.txtKozaCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaCode2.Size = New System.Drawing.Size(152, 24)
        Me.txtKozaCode2.TabIndex = 21
        Me.txtKozaCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon17
        '
        JalnorexAppearance2.TextVAlignAsString = "Middle"
        Me.lblColon17.Appearance = JalnorexAppearance2
        Me.lblColon17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon17.JustifyFull = True
        Me.lblColon17.Location = New System.Drawing.Point(312, 80)
        Me.lblColon17.Name = "lblColon17"
        Me.lblColon17.Size = New System.Drawing.Size(16, 24)
        Me.lblColon17.TabIndex = 1664
        Me.lblColon17.Text = "："
        '
        'lblKozaCode2
        '
        JalnorexAppearance1.TextVAlignAsString = "Middle"
        Me.lblKozaCode2.Appearance = JalnorexAppearance1
        Me.lblKozaCode2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaCode2.JustifyFull = True
        Me.lblKozaCode2.Location = New System.Drawing.Point(240, 80)
        Me.lblKozaCode2.Name = "lblKozaCode2"
        Me.lblKozaCode2.Size = New System.Drawing.Size(64, 24)
        Me.lblKozaCode2.TabIndex = 1663
        Me.lblKozaCode2.Text = "口座番号"
        '
        'lblColon18
        '
        JalnorexAppearance12.TextVAlignAsString = "Middle"
        Me.lblColon18.Appearance = JalnorexAppearance12
        Me.lblColon18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon18.JustifyFull = True
        Me.lblColon18.Location = New System.Drawing.Point(104, 112)
        Me.lblColon18.Name = "lblColon18"
        Me.lblColon18.Size = New System.Drawing.Size(16, 24)
        Me.lblColon18.TabIndex = 1662
        Me.lblColon18.Text = "："
        '
        'lblColon16
        '
        JalnorexAppearance16.TextVAlignAsString = "Middle"
        Me.lblColon16.Appearance = JalnorexAppearance16
        Me.lblColon16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon16.JustifyFull = True
        Me.lblColon16.Location = New System.Drawing.Point(104, 80)
        Me.lblColon16.Name = "lblColon16"
        Me.lblColon16.Size = New System.Drawing.Size(16, 24)
        Me.lblColon16.TabIndex = 1661
        Me.lblColon16.Text = "："
        '
        'lblColon14
        '
        JalnorexAppearance18.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = JalnorexAppearance18
        Me.lblColon14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon14.JustifyFull = True
        Me.lblColon14.Location = New System.Drawing.Point(104, 48)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(16, 24)
        Me.lblColon14.TabIndex = 1660
        Me.lblColon14.Text = "："
        '
        'lblColon12
        '
        JalnorexAppearance20.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = JalnorexAppearance20
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(104, 16)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 1659
        Me.lblColon12.Text = "："
        '
        'cboKozaShubetsu2
        '
        Me.cboKozaShubetsu2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.cboKozaShubetsu2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKozaShubetsu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKozaShubetsu2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKozaShubetsu2.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_FUCHUU, "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_TOUZA, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_TYOTIKU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKozaShubetsu2.Location = New System.Drawing.Point(128, 80)
        Me.cboKozaShubetsu2.Name = "cboKozaShubetsu2"
        Me.cboKozaShubetsu2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKozaShubetsu2.Size = New System.Drawing.Size(64, 24)
        Me.cboKozaShubetsu2.TabIndex = 20
        Me.cboKozaShubetsu2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKozaShubetsu2.Value = ""
        '
        'txtBankCode2
        '
        Me.txtBankCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBankCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBankCode2.Location = New System.Drawing.Point(128, 16)
        Me.txtBankCode2.MaxLength = 4
        Me.txtBankCode2.Name = "txtBankCode2"
        Me.txtBankCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankCode2.Size = New System.Drawing.Size(40, 24)
        Me.txtBankCode2.TabIndex = 14
        Me.txtBankCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKozaName2
        '
        JalnorexAppearance30.TextVAlignAsString = "Middle"
        Me.lblKozaName2.Appearance = JalnorexAppearance30
        Me.lblKozaName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaName2.JustifyFull = True
        Me.lblKozaName2.Location = New System.Drawing.Point(16, 112)
        Me.lblKozaName2.Name = "lblKozaName2"
        Me.lblKozaName2.Size = New System.Drawing.Size(80, 24)
        Me.lblKozaName2.TabIndex = 1453
        Me.lblKozaName2.Text = "口座名義"
        '
        'lblKozaShubetsu2
        '
        JalnorexAppearance34.TextVAlignAsString = "Middle"
        Me.lblKozaShubetsu2.Appearance = JalnorexAppearance34
        Me.lblKozaShubetsu2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaShubetsu2.JustifyFull = True
        Me.lblKozaShubetsu2.Location = New System.Drawing.Point(16, 80)
        Me.lblKozaShubetsu2.Name = "lblKozaShubetsu2"
        Me.lblKozaShubetsu2.Size = New System.Drawing.Size(80, 24)
        Me.lblKozaShubetsu2.TabIndex = 1452
        Me.lblKozaShubetsu2.Text = "口座種別"
        '
        'lblShitenCode2
        '
        JalnorexAppearance3.TextVAlignAsString = "Middle"
        Me.lblShitenCode2.Appearance = JalnorexAppearance3
        Me.lblShitenCode2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShitenCode2.JustifyFull = True
        Me.lblShitenCode2.Location = New System.Drawing.Point(16, 48)
        Me.lblShitenCode2.Name = "lblShitenCode2"
        Me.lblShitenCode2.Size = New System.Drawing.Size(80, 24)
        Me.lblShitenCode2.TabIndex = 1450
        Me.lblShitenCode2.Text = "支店"
        '
        'lblBankCode2
        '
        JalnorexAppearance9.TextVAlignAsString = "Middle"
        Me.lblBankCode2.Appearance = JalnorexAppearance9
        Me.lblBankCode2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBankCode2.JustifyFull = True
        Me.lblBankCode2.Location = New System.Drawing.Point(16, 16)
        Me.lblBankCode2.Name = "lblBankCode2"
        Me.lblBankCode2.Size = New System.Drawing.Size(80, 24)
        Me.lblBankCode2.TabIndex = 1445
        Me.lblBankCode2.Text = "銀行"
        '
        'gpbFurikomi1
        '
        Me.gpbFurikomi1.Controls.Add(Me.txtBankName1)
        Me.gpbFurikomi1.Controls.Add(Me.txtShitenNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.txtShitenName1)
        Me.gpbFurikomi1.Controls.Add(Me.txtShitenCode1)
        Me.gpbFurikomi1.Controls.Add(Me.txtBankNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.txtKozaNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon11)
        Me.gpbFurikomi1.Controls.Add(Me.lblKozaNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.txtKozaName1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon7)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon5)
        Me.gpbFurikomi1.Controls.Add(Me.lblShitenNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.lblBankNameFurigana1)
        Me.gpbFurikomi1.Controls.Add(Me.txtKozaCode1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon9)
        Me.gpbFurikomi1.Controls.Add(Me.lblKozaCode1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon10)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon8)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon6)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon4)
        Me.gpbFurikomi1.Controls.Add(Me.cboKozaShubetsu1)
        Me.gpbFurikomi1.Controls.Add(Me.txtBankCode1)
        Me.gpbFurikomi1.Controls.Add(Me.lblKozaName1)
        Me.gpbFurikomi1.Controls.Add(Me.lblKozaShubetsu1)
        Me.gpbFurikomi1.Controls.Add(Me.lblShitenCode1)
        Me.gpbFurikomi1.Controls.Add(Me.lblBankCode1)
        Me.gpbFurikomi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        JalnorexAppearance35.ForeColor = System.Drawing.Color.Blue
        Me.gpbFurikomi1.HeaderAppearance = JalnorexAppearance35
        Me.gpbFurikomi1.Location = New System.Drawing.Point(8, 56)
        Me.gpbFurikomi1.Name = "gpbFurikomi1"
        Me.gpbFurikomi1.Size = New System.Drawing.Size(960, 144)
        Me.gpbFurikomi1.TabIndex = 2
        Me.gpbFurikomi1.Text = "振込先１"
        '
        'txtBankName1
        '
        Me.txtBankName1.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtBankName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBankName1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBankName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBankName1.Location = New System.Drawing.Point(167, 16)
        Me.txtBankName1.MaxLength = 40
        Me.txtBankName1.Name = "txtBankName1"
        Me.txtBankName1.ReadOnly = True
        Me.txtBankName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankName1.Size = New System.Drawing.Size(320, 24)
        Me.txtBankName1.TabIndex = 1675
        Me.txtBankName1.TabStop = False
        Me.txtBankName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenNameFurigana1
        '
        Me.txtShitenNameFurigana1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenNameFurigana1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenNameFurigana1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenNameFurigana1.Format = "H"
        Me.txtShitenNameFurigana1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShitenNameFurigana1.Location = New System.Drawing.Point(632, 48)
        Me.txtShitenNameFurigana1.MaxLength = 20
        Me.txtShitenNameFurigana1.Name = "txtShitenNameFurigana1"
        Me.txtShitenNameFurigana1.ReadOnly = True
        Me.txtShitenNameFurigana1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenNameFurigana1.Size = New System.Drawing.Size(320, 24)
        Me.txtShitenNameFurigana1.TabIndex = 9
        Me.txtShitenNameFurigana1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenName1
        '
        Me.txtShitenName1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShitenName1.Location = New System.Drawing.Point(167, 48)
        Me.txtShitenName1.MaxLength = 20
        Me.txtShitenName1.Name = "txtShitenName1"
        Me.txtShitenName1.ReadOnly = True
        Me.txtShitenName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenName1.Size = New System.Drawing.Size(320, 24)
        Me.txtShitenName1.TabIndex = 8
        Me.txtShitenName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenCode1
        '
        Me.txtShitenCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShitenCode1.Format = "9"
        Me.txtShitenCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShitenCode1.Location = New System.Drawing.Point(128, 48)
        Me.txtShitenCode1.MaxLength = 3
        Me.txtShitenCode1.Name = "txtShitenCode1"
        Me.txtShitenCode1.ReadOnly = True
        Me.txtShitenCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenCode1.Size = New System.Drawing.Size(40, 24)
        Me.txtShitenCode1.TabIndex = 7
        Me.txtShitenCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtBankNameFurigana1
        '
        Me.txtBankNameFurigana1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankNameFurigana1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankNameFurigana1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBankNameFurigana1.Format = "H"
        Me.txtBankNameFurigana1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtBankNameFurigana1.Location = New System.Drawing.Point(632, 16)
        Me.txtBankNameFurigana1.MaxLength = 40
        Me.txtBankNameFurigana1.Name = "txtBankNameFurigana1"
        Me.txtBankNameFurigana1.ReadOnly = True
        Me.txtBankNameFurigana1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankNameFurigana1.Size = New System.Drawing.Size(320, 24)
        Me.txtBankNameFurigana1.TabIndex = 6
        Me.txtBankNameFurigana1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKozaNameFurigana1
        '
        Me.txtKozaNameFurigana1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaNameFurigana1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaNameFurigana1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaNameFurigana1.Format = "H"
        Me.txtKozaNameFurigana1.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtKozaNameFurigana1.Location = New System.Drawing.Point(632, 112)
        Me.txtKozaNameFurigana1.MaxLength = 50
        Me.txtKozaNameFurigana1.Name = "txtKozaNameFurigana1"
        Me.txtKozaNameFurigana1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaNameFurigana1.Size = New System.Drawing.Size(320, 24)
        Me.txtKozaNameFurigana1.TabIndex = 13
        Me.txtKozaNameFurigana1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon11
        '
        JalnorexAppearance24.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = JalnorexAppearance24
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(616, 112)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 1674
        Me.lblColon11.Text = "："
        '
        'lblKozaNameFurigana1
        '
        JalnorexAppearance32.TextVAlignAsString = "Middle"
        Me.lblKozaNameFurigana1.Appearance = JalnorexAppearance32
        Me.lblKozaNameFurigana1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaNameFurigana1.JustifyFull = True
        Me.lblKozaNameFurigana1.Location = New System.Drawing.Point(504, 112)
        Me.lblKozaNameFurigana1.Name = "lblKozaNameFurigana1"
        Me.lblKozaNameFurigana1.Size = New System.Drawing.Size(104, 24)
        Me.lblKozaNameFurigana1.TabIndex = 1673
        Me.lblKozaNameFurigana1.Text = "口座名義フリガナ"
        '
        'txtKozaName1
        '
        Me.txtKozaName1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKozaName1.Location = New System.Drawing.Point(128, 112)
        Me.txtKozaName1.MaxLength = 50
        Me.txtKozaName1.Name = "txtKozaName1"
        Me.txtKozaName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaName1.Size = New System.Drawing.Size(360, 24)
        Me.txtKozaName1.TabIndex = 12
        Me.txtKozaName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon7
        '
        JalnorexAppearance22.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = JalnorexAppearance22
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(616, 48)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1671
        Me.lblColon7.Text = "："
        '
        'lblColon5
        '
        JalnorexAppearance21.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = JalnorexAppearance21
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(616, 16)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1670
        Me.lblColon5.Text = "："
        '
        'lblShitenNameFurigana1
        '
        JalnorexAppearance8.TextVAlignAsString = "Middle"
        Me.lblShitenNameFurigana1.Appearance = JalnorexAppearance8
        Me.lblShitenNameFurigana1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShitenNameFurigana1.JustifyFull = True
        Me.lblShitenNameFurigana1.Location = New System.Drawing.Point(528, 48)
        Me.lblShitenNameFurigana1.Name = "lblShitenNameFurigana1"
        Me.lblShitenNameFurigana1.Size = New System.Drawing.Size(80, 24)
        Me.lblShitenNameFurigana1.TabIndex = 1669
        Me.lblShitenNameFurigana1.Text = "支店フリガナ"
        '
        'lblBankNameFurigana1
        '
        JalnorexAppearance38.TextVAlignAsString = "Middle"
        Me.lblBankNameFurigana1.Appearance = JalnorexAppearance38
        Me.lblBankNameFurigana1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBankNameFurigana1.JustifyFull = True
        Me.lblBankNameFurigana1.Location = New System.Drawing.Point(528, 16)
        Me.lblBankNameFurigana1.Name = "lblBankNameFurigana1"
        Me.lblBankNameFurigana1.Size = New System.Drawing.Size(80, 24)
        Me.lblBankNameFurigana1.TabIndex = 1668
        Me.lblBankNameFurigana1.Text = "銀行フリガナ"
        '
        'txtKozaCode1
        '
        Me.txtKozaCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtKozaCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaCode1.Format = "9"
        Me.txtKozaCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKozaCode1.Location = New System.Drawing.Point(328, 80)
        Me.txtKozaCode1.MaxLength = 7
        Me.txtKozaCode1.Name = "txtKozaCode1"
        Me.txtKozaCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaCode1.Size = New System.Drawing.Size(152, 24)
        Me.txtKozaCode1.TabIndex = 11
        Me.txtKozaCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon9
        '
        JalnorexAppearance17.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = JalnorexAppearance17
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(312, 80)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 1664
        Me.lblColon9.Text = "："
        '
        'lblKozaCode1
        '
        JalnorexAppearance23.TextVAlignAsString = "Middle"
        Me.lblKozaCode1.Appearance = JalnorexAppearance23
        Me.lblKozaCode1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaCode1.JustifyFull = True
        Me.lblKozaCode1.Location = New System.Drawing.Point(240, 80)
        Me.lblKozaCode1.Name = "lblKozaCode1"
        Me.lblKozaCode1.Size = New System.Drawing.Size(64, 24)
        Me.lblKozaCode1.TabIndex = 1663
        Me.lblKozaCode1.Text = "口座番号"
        '
        'lblColon10
        '
        JalnorexAppearance19.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = JalnorexAppearance19
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(104, 112)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 1662
        Me.lblColon10.Text = "："
        '
        'lblColon8
        '
        JalnorexAppearance15.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = JalnorexAppearance15
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(104, 80)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1661
        Me.lblColon8.Text = "："
        '
        'lblColon6
        '
        JalnorexAppearance31.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = JalnorexAppearance31
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(104, 48)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 1660
        Me.lblColon6.Text = "："
        '
        'lblColon4
        '
        JalnorexAppearance29.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = JalnorexAppearance29
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(104, 16)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1659
        Me.lblColon4.Text = "："
        '
        'cboKozaShubetsu1
        '
        Me.cboKozaShubetsu1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.cboKozaShubetsu1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKozaShubetsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKozaShubetsu1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKozaShubetsu1.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_FUCHUU, "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_TOUZA, "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, STR_TYOTIKU, "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKozaShubetsu1.Location = New System.Drawing.Point(128, 80)
        Me.cboKozaShubetsu1.Name = "cboKozaShubetsu1"
        Me.cboKozaShubetsu1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboKozaShubetsu1.Size = New System.Drawing.Size(64, 24)
        Me.cboKozaShubetsu1.TabIndex = 10
        Me.cboKozaShubetsu1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKozaShubetsu1.Value = ""
        '
        'txtBankCode1
        '
        Me.txtBankCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBankCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtBankCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtBankCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBankCode1.Location = New System.Drawing.Point(128, 16)
        Me.txtBankCode1.MaxLength = 4
        Me.txtBankCode1.Name = "txtBankCode1"
        Me.txtBankCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtBankCode1.Size = New System.Drawing.Size(40, 24)
        Me.txtBankCode1.TabIndex = 4
        Me.txtBankCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKozaName1
        '
        JalnorexAppearance26.TextVAlignAsString = "Middle"
        Me.lblKozaName1.Appearance = JalnorexAppearance26
        Me.lblKozaName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaName1.JustifyFull = True
        Me.lblKozaName1.Location = New System.Drawing.Point(16, 112)
        Me.lblKozaName1.Name = "lblKozaName1"
        Me.lblKozaName1.Size = New System.Drawing.Size(80, 24)
        Me.lblKozaName1.TabIndex = 1453
        Me.lblKozaName1.Text = "口座名義"
        '
        'lblKozaShubetsu1
        '
        JalnorexAppearance27.TextVAlignAsString = "Middle"
        Me.lblKozaShubetsu1.Appearance = JalnorexAppearance27
        Me.lblKozaShubetsu1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaShubetsu1.JustifyFull = True
        Me.lblKozaShubetsu1.Location = New System.Drawing.Point(16, 80)
        Me.lblKozaShubetsu1.Name = "lblKozaShubetsu1"
        Me.lblKozaShubetsu1.Size = New System.Drawing.Size(80, 24)
        Me.lblKozaShubetsu1.TabIndex = 1452
        Me.lblKozaShubetsu1.Text = "口座種別"
        '
        'lblShitenCode1
        '
        JalnorexAppearance14.TextVAlignAsString = "Middle"
        Me.lblShitenCode1.Appearance = JalnorexAppearance14
        Me.lblShitenCode1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShitenCode1.JustifyFull = True
        Me.lblShitenCode1.Location = New System.Drawing.Point(16, 48)
        Me.lblShitenCode1.Name = "lblShitenCode1"
        Me.lblShitenCode1.Size = New System.Drawing.Size(80, 24)
        Me.lblShitenCode1.TabIndex = 1450
        Me.lblShitenCode1.Text = "支店"
        '
        'lblBankCode1
        '
        JalnorexAppearance33.TextVAlignAsString = "Middle"
        Me.lblBankCode1.Appearance = JalnorexAppearance33
        Me.lblBankCode1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBankCode1.JustifyFull = True
        Me.lblBankCode1.Location = New System.Drawing.Point(16, 16)
        Me.lblBankCode1.Name = "lblBankCode1"
        Me.lblBankCode1.Size = New System.Drawing.Size(80, 24)
        Me.lblBankCode1.TabIndex = 1445
        Me.lblBankCode1.Text = "銀行"
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Location = New System.Drawing.Point(128, 64)
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.ReadOnly = True
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 1
        Me.txtShainCode.TabStop = False
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        JalnorexAppearance39.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = JalnorexAppearance39
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 64)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1708
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        JalnorexAppearance40.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = JalnorexAppearance40
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(32, 64)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1707
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        JalnorexAppearance41.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = JalnorexAppearance41
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 40)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(96, 24)
        Me.lblMainTitle.TabIndex = 1706
        Me.lblMainTitle.Text = "賞与振込情報"
        '
        'lblShainName
        '
        JalnorexAppearance42.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = JalnorexAppearance42
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 64)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(272, 24)
        Me.lblShainName.TabIndex = 1718
        '
        'lblBukaName
        '
        JalnorexAppearance43.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = JalnorexAppearance43
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 88)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(272, 24)
        Me.lblBukaName.TabIndex = 1717
        '
        'txtKozaCode
        '
        Me.txtKozaCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtKozaCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKozaCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtKozaCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKozaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKozaCode.Location = New System.Drawing.Point(672, 112)
        Me.txtKozaCode.Name = "txtKozaCode"
        Me.txtKozaCode.ReadOnly = True
        Me.txtKozaCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtKozaCode.Size = New System.Drawing.Size(136, 24)
        Me.txtKozaCode.TabIndex = 1723
        Me.txtKozaCode.TabStop = False
        Me.txtKozaCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon3
        '
        JalnorexAppearance44.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = JalnorexAppearance44
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(648, 112)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1725
        Me.lblColon3.Text = "："
        '
        'lblKoza
        '
        JalnorexAppearance45.TextVAlignAsString = "Middle"
        Me.lblKoza.Appearance = JalnorexAppearance45
        Me.lblKoza.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoza.JustifyFull = True
        Me.lblKoza.Location = New System.Drawing.Point(568, 112)
        Me.lblKoza.Name = "lblKoza"
        Me.lblKoza.Size = New System.Drawing.Size(67, 24)
        Me.lblKoza.TabIndex = 1724
        Me.lblKoza.Text = "振込元口座"
        '
        'txtFurikomiBankID
        '
        Me.txtFurikomiBankID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFurikomiBankID.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtFurikomiBankID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFurikomiBankID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFurikomiBankID.Location = New System.Drawing.Point(128, 112)
        Me.txtFurikomiBankID.Name = "txtFurikomiBankID"
        Me.txtFurikomiBankID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtFurikomiBankID.Size = New System.Drawing.Size(64, 24)
        Me.txtFurikomiBankID.TabIndex = 2
        Me.txtFurikomiBankID.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShitenName
        '
        Me.txtShitenName.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShitenName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShitenName.ControlEffect = GrapeCity.Win.Input.ControlEffect.[False]
        Me.txtShitenName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShitenName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShitenName.Location = New System.Drawing.Point(191, 112)
        Me.txtShitenName.Name = "txtShitenName"
        Me.txtShitenName.ReadOnly = True
        Me.txtShitenName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.txtShitenName.Size = New System.Drawing.Size(320, 24)
        Me.txtShitenName.TabIndex = 3
        Me.txtShitenName.TabStop = False
        Me.txtShitenName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon2
        '
        JalnorexAppearance46.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = JalnorexAppearance46
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(112, 112)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1721
        Me.lblColon2.Text = "："
        '
        'lblFurikomiBank
        '
        JalnorexAppearance47.TextVAlignAsString = "Middle"
        Me.lblFurikomiBank.Appearance = JalnorexAppearance47
        Me.lblFurikomiBank.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFurikomiBank.JustifyFull = True
        Me.lblFurikomiBank.Location = New System.Drawing.Point(32, 112)
        Me.lblFurikomiBank.Name = "lblFurikomiBank"
        Me.lblFurikomiBank.Size = New System.Drawing.Size(67, 24)
        Me.lblFurikomiBank.TabIndex = 1720
        Me.lblFurikomiBank.Text = "振込元銀行"
        '
        'frmNkyShainFurikomiShoyoInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.txtKozaCode)
        Me.Controls.Add(Me.lblColon3)
        Me.Controls.Add(Me.lblKoza)
        Me.Controls.Add(Me.txtFurikomiBankID)
        Me.Controls.Add(Me.txtShitenName)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblFurikomiBank)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbKyuyo)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyShainFurikomiShoyoInfo"
        Me.Text = "賞与振込情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.gpbKyuyo, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiBank, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.txtShitenName, 0)
        Me.Controls.SetChildIndex(Me.txtFurikomiBankID, 0)
        Me.Controls.SetChildIndex(Me.lblKoza, 0)
        Me.Controls.SetChildIndex(Me.lblColon3, 0)
        Me.Controls.SetChildIndex(Me.txtKozaCode, 0)
        CType(Me.gpbKyuyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKyuyo.ResumeLayout(False)
        CType(Me.gpbFurikomi2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFurikomi2.ResumeLayout(False)
        CType(Me.txtBankName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFurikomi2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenNameFurigana2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankNameFurigana2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaNameFurigana2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKozaShubetsu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFurikomi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFurikomi1.ResumeLayout(False)
        CType(Me.txtBankName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenNameFurigana1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankNameFurigana1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaNameFurigana1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKozaShubetsu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBankCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFurikomiBankID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShitenName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

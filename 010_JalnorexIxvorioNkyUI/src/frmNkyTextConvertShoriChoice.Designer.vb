Partial Public Class frmNkyTextConvertShoriChoice
    Inherits frmNkyOutputBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextAlign11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TextAlign3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnSansho = New Framework.UI.JalnorexButton()
        Me.gpbInput = New Framework.UI.JalnorexGroupBox()
        Me.txtTorikomuMotoFile = New Framework.UI.JalnorexTextEditor()
        Me.lblTorikomuMotoFile = New Framework.UI.JalnorexLabel()
        Me.btnAffirmation = New Framework.UI.JalnorexButton()
        Me.lblKoteGuide = New Framework.UI.JalnorexFixGuide()
        Me.lblShoriChoice = New Framework.UI.JalnorexLabel()
        Me.optShoriChoice1 = New Framework.UI.JalnorexRadioButton()
        Me.optShoriChoice2 = New Framework.UI.JalnorexRadioButton()
        Me.lblDataList = New Framework.UI.JalnorexLabel()
        Me.cboDataList = New Framework.UI.JalnorexComboEditor()
        Me.btnItemSelect = New Framework.UI.JalnorexButton()
        Me.lblKyuyoMonth = New Framework.UI.JalnorexLabel()
        Me.lblMonth1 = New Framework.UI.JalnorexLabel()
        Me.lblMonth2 = New Framework.UI.JalnorexLabel()
        Me.lblKai2 = New Framework.UI.JalnorexLabel()
        Me.lblKai1 = New Framework.UI.JalnorexLabel()
        Me.lblShoyoKai = New Framework.UI.JalnorexLabel()
        Me.lblFromat = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel18 = New Framework.UI.JalnorexLabel()
        Me.pnlShoriChoice = New Framework.UI.JalnorexPanel()
        Me.optFormat1 = New Framework.UI.JalnorexRadioButton()
        Me.optFormat2 = New Framework.UI.JalnorexRadioButton()
        Me.txtKyuyoMonthFrom = New Framework.UI.JalnorexTextEditor()
        Me.txtKyuyoMonthTo = New Framework.UI.JalnorexTextEditor()
        Me.txtShoyoKaiFrom = New Framework.UI.JalnorexTextEditor()
        Me.txtShoyoKaiTo = New Framework.UI.JalnorexTextEditor()
        Me.lblFormatChoice = New Framework.UI.JalnorexLabel()
        Me.pnlFormatChoice = New Framework.UI.JalnorexPanel()
        Me.optFormatChoice1 = New Framework.UI.JalnorexRadioButton()
        Me.optFormatChoice2 = New Framework.UI.JalnorexRadioButton()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        CType(Me.gpbInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInput.SuspendLayout()
        CType(Me.txtTorikomuMotoFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlShoriChoice.SuspendLayout()
        CType(Me.txtKyuyoMonthFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoMonthTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoKaiFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoKaiTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFormatChoice.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Location = New System.Drawing.Point(8, 136)
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Size = New System.Drawing.Size(0, 3)
        Me.JalnorexPanel2.Visible = False
        '
        'optFormPrint
        '
        Me.optFormPrint.TabStop = False
        '
        'optPrintOut
        '
        Me.optPrintOut.TabStop = False
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Size = New System.Drawing.Size(0, 0)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Size = New System.Drawing.Size(0, 0)
        '
        'optSimplex
        '
        Me.optSimplex.TabStop = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(0, 0)
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Size = New System.Drawing.Size(0, 0)
        '
        'btnAllClear
        '
        Me.btnAllClear.Size = New System.Drawing.Size(0, 0)
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Size = New System.Drawing.Size(0, 0)
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Size = New System.Drawing.Size(0, 0)
        '
        'optSinglePage
        '
        Me.optSinglePage.TabStop = False
        '
        'uclFunction
        '
        Me.uclFunction.F10KeyText = "開始"
        Me.uclFunction.F2KeyText = ""
        Me.uclFunction.F3KeyText = ""
        Me.uclFunction.F5Enabled = False
        Me.uclFunction.F5KeyText = ""
        Me.uclFunction.F6KeyText = "項目選択"
        Me.uclFunction.F7KeyText = ""
        Me.uclFunction.F8KeyText = ""
        Me.uclFunction.F9KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'btnSansho
        '
        Me.btnSansho.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSansho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSansho.Location = New System.Drawing.Point(384, 48)
        Me.btnSansho.Name = "btnSansho"
        Me.btnSansho.Size = New System.Drawing.Size(72, 24)
        Me.btnSansho.TabIndex = 14
        Me.btnSansho.Text = "参照"
        Me.btnSansho.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbInput
        '
        Me.gpbInput.Controls.Add(Me.txtTorikomuMotoFile)
        Me.gpbInput.Controls.Add(Me.lblTorikomuMotoFile)
        Me.gpbInput.Controls.Add(Me.btnSansho)
        Me.gpbInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbInput.HeaderAppearance = Appearance6
        Me.gpbInput.Location = New System.Drawing.Point(8, 136)
        Me.gpbInput.Name = "gpbInput"
        Me.gpbInput.Size = New System.Drawing.Size(520, 112)
        Me.gpbInput.TabIndex = 16
        Me.gpbInput.Text = "入力指定"
        '
        'txtTorikomuMotoFile
        '
        Me.txtTorikomuMotoFile.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtTorikomuMotoFile.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtTorikomuMotoFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTorikomuMotoFile.Location = New System.Drawing.Point(16, 48)
        Me.txtTorikomuMotoFile.Name = "txtTorikomuMotoFile"
        Me.txtTorikomuMotoFile.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTorikomuMotoFile.Size = New System.Drawing.Size(360, 24)
        Me.txtTorikomuMotoFile.TabIndex = 2
        Me.txtTorikomuMotoFile.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblTorikomuMotoFile
        '
        TextAlign11.TextVAlignAsString = "Middle"
        Me.lblTorikomuMotoFile.Appearance = TextAlign11
        Me.lblTorikomuMotoFile.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorikomuMotoFile.JustifyFull = True
        Me.lblTorikomuMotoFile.Location = New System.Drawing.Point(16, 24)
        Me.lblTorikomuMotoFile.Name = "lblTorikomuMotoFile"
        Me.lblTorikomuMotoFile.Size = New System.Drawing.Size(120, 24)
        Me.lblTorikomuMotoFile.TabIndex = 0
        Me.lblTorikomuMotoFile.Text = "取込元ファイル："
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAffirmation.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAffirmation.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAffirmation.Location = New System.Drawing.Point(910, 580)
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.Size = New System.Drawing.Size(88, 32)
        Me.btnAffirmation.TabIndex = 1700
        Me.btnAffirmation.Text = "確認"
        Me.btnAffirmation.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 568)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Padding = New System.Windows.Forms.Padding(1)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1008, 64)
        Me.lblKoteGuide.TabIndex = 18
        Me.lblKoteGuide.TabStop = False
        '
        'lblShoriChoice
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblShoriChoice.Appearance = Appearance15
        Me.lblShoriChoice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoriChoice.Location = New System.Drawing.Point(8, 40)
        Me.lblShoriChoice.Name = "lblShoriChoice"
        Me.lblShoriChoice.Size = New System.Drawing.Size(72, 24)
        Me.lblShoriChoice.TabIndex = 1707
        Me.lblShoriChoice.Text = "処理選択"
        '
        'optShoriChoice1
        '
        Me.optShoriChoice1.Checked = True
        Me.optShoriChoice1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoriChoice1.Location = New System.Drawing.Point(16, 0)
        Me.optShoriChoice1.Name = "optShoriChoice1"
        Me.optShoriChoice1.Size = New System.Drawing.Size(56, 24)
        Me.optShoriChoice1.TabIndex = 1708
        Me.optShoriChoice1.TabStop = True
        Me.optShoriChoice1.Text = "出力"
        '
        'optShoriChoice2
        '
        Me.optShoriChoice2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoriChoice2.Location = New System.Drawing.Point(80, 0)
        Me.optShoriChoice2.Name = "optShoriChoice2"
        Me.optShoriChoice2.Size = New System.Drawing.Size(56, 24)
        Me.optShoriChoice2.TabIndex = 1709
        Me.optShoriChoice2.Text = "取込"
        '
        'lblDataList
        '
        TextAlign3.TextVAlignAsString = "Middle"
        Me.lblDataList.Appearance = TextAlign3
        Me.lblDataList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataList.JustifyFull = True
        Me.lblDataList.Location = New System.Drawing.Point(40, 72)
        Me.lblDataList.Name = "lblDataList"
        Me.lblDataList.Size = New System.Drawing.Size(104, 24)
        Me.lblDataList.TabIndex = 1710
        Me.lblDataList.Text = "データリスト："
        '
        'cboDataList
        '
        Me.cboDataList.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboDataList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboDataList.Location = New System.Drawing.Point(160, 72)
        Me.cboDataList.Name = "cboDataList"
        Me.cboDataList.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboDataList.Size = New System.Drawing.Size(304, 24)
        Me.cboDataList.TabIndex = 1
        Me.cboDataList.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboDataList.Value = ""
        '
        'btnItemSelect
        '
        Me.btnItemSelect.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnItemSelect.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnItemSelect.Location = New System.Drawing.Point(472, 72)
        Me.btnItemSelect.Name = "btnItemSelect"
        Me.btnItemSelect.Size = New System.Drawing.Size(72, 24)
        Me.btnItemSelect.TabIndex = 2
        Me.btnItemSelect.Text = "項目選択"
        Me.btnItemSelect.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKyuyoMonth
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKyuyoMonth.Appearance = Appearance3
        Me.lblKyuyoMonth.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKyuyoMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoMonth.JustifyFull = True
        Me.lblKyuyoMonth.Location = New System.Drawing.Point(40, 104)
        Me.lblKyuyoMonth.Name = "lblKyuyoMonth"
        Me.lblKyuyoMonth.Size = New System.Drawing.Size(104, 24)
        Me.lblKyuyoMonth.TabIndex = 1713
        Me.lblKyuyoMonth.Text = "給与月："
        '
        'lblMonth1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMonth1.Appearance = Appearance4
        Me.lblMonth1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth1.JustifyFull = True
        Me.lblMonth1.Location = New System.Drawing.Point(208, 104)
        Me.lblMonth1.Name = "lblMonth1"
        Me.lblMonth1.Size = New System.Drawing.Size(48, 24)
        Me.lblMonth1.TabIndex = 1714
        Me.lblMonth1.Text = "月～ "
        '
        'lblMonth2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMonth2.Appearance = Appearance5
        Me.lblMonth2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth2.Location = New System.Drawing.Point(304, 104)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(32, 24)
        Me.lblMonth2.TabIndex = 1715
        Me.lblMonth2.Text = "月"
        '
        'lblKai2
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblKai2.Appearance = Appearance29
        Me.lblKai2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKai2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKai2.Location = New System.Drawing.Point(624, 104)
        Me.lblKai2.Name = "lblKai2"
        Me.lblKai2.Size = New System.Drawing.Size(24, 24)
        Me.lblKai2.TabIndex = 1718
        Me.lblKai2.Text = "回"
        '
        'lblKai1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKai1.Appearance = Appearance7
        Me.lblKai1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKai1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKai1.JustifyFull = True
        Me.lblKai1.Location = New System.Drawing.Point(520, 104)
        Me.lblKai1.Name = "lblKai1"
        Me.lblKai1.Size = New System.Drawing.Size(48, 24)
        Me.lblKai1.TabIndex = 1717
        Me.lblKai1.Text = "回～"
        '
        'lblShoyoKai
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblShoyoKai.Appearance = Appearance8
        Me.lblShoyoKai.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShoyoKai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoKai.JustifyFull = True
        Me.lblShoyoKai.Location = New System.Drawing.Point(352, 104)
        Me.lblShoyoKai.Name = "lblShoyoKai"
        Me.lblShoyoKai.Size = New System.Drawing.Size(104, 24)
        Me.lblShoyoKai.TabIndex = 1716
        Me.lblShoyoKai.Text = "賞与回："
        '
        'lblFromat
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblFromat.Appearance = Appearance2
        Me.lblFromat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFromat.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFromat.JustifyFull = True
        Me.lblFromat.Location = New System.Drawing.Point(80, 8)
        Me.lblFromat.Name = "lblFromat"
        Me.lblFromat.Size = New System.Drawing.Size(120, 24)
        Me.lblFromat.TabIndex = 1719
        Me.lblFromat.Text = "フォーマット"
        '
        'JalnorexLabel18
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.JalnorexLabel18.Appearance = Appearance9
        Me.JalnorexLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.JalnorexLabel18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel18.Location = New System.Drawing.Point(208, 8)
        Me.JalnorexLabel18.Name = "JalnorexLabel18"
        Me.JalnorexLabel18.Size = New System.Drawing.Size(8, 24)
        Me.JalnorexLabel18.TabIndex = 1719
        Me.JalnorexLabel18.Text = "："
        '
        'pnlShoriChoice
        '
        Me.pnlShoriChoice.Controls.Add(Me.optShoriChoice1)
        Me.pnlShoriChoice.Controls.Add(Me.optShoriChoice2)
        Me.pnlShoriChoice.Location = New System.Drawing.Point(72, 40)
        Me.pnlShoriChoice.Name = "pnlShoriChoice"
        Me.pnlShoriChoice.Size = New System.Drawing.Size(168, 24)
        Me.pnlShoriChoice.TabIndex = 0
        '
        'optFormat1
        '
        Me.optFormat1.BackColor = System.Drawing.Color.Transparent
        Me.optFormat1.Checked = True
        Me.optFormat1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFormat1.Location = New System.Drawing.Point(240, 8)
        Me.optFormat1.Name = "optFormat1"
        Me.optFormat1.Size = New System.Drawing.Size(72, 24)
        Me.optFormat1.TabIndex = 1720
        Me.optFormat1.TabStop = True
        Me.optFormat1.Text = "Excel"
        Me.optFormat1.UseVisualStyleBackColor = False
        '
        'optFormat2
        '
        Me.optFormat2.BackColor = System.Drawing.Color.Transparent
        Me.optFormat2.Checked = True
        Me.optFormat2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFormat2.Location = New System.Drawing.Point(328, 8)
        Me.optFormat2.Name = "optFormat2"
        Me.optFormat2.Size = New System.Drawing.Size(160, 24)
        Me.optFormat2.TabIndex = 1721
        Me.optFormat2.TabStop = True
        Me.optFormat2.Text = "テキストファイル"
        Me.optFormat2.UseVisualStyleBackColor = False
        '
        'txtKyuyoMonthFrom
        '
        Me.txtKyuyoMonthFrom.AllowSpace = GrapeCity.Win.Input.AllowSpace.NotAllow
        Me.txtKyuyoMonthFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoMonthFrom.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoMonthFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoMonthFrom.Format = "9"
        Me.txtKyuyoMonthFrom.Location = New System.Drawing.Point(160, 104)
        Me.txtKyuyoMonthFrom.MaxLength = 2
        Me.txtKyuyoMonthFrom.Name = "txtKyuyoMonthFrom"
        Me.txtKyuyoMonthFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoMonthFrom.Size = New System.Drawing.Size(40, 24)
        Me.txtKyuyoMonthFrom.TabIndex = 4
        Me.txtKyuyoMonthFrom.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKyuyoMonthFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKyuyoMonthTo
        '
        Me.txtKyuyoMonthTo.AllowSpace = GrapeCity.Win.Input.AllowSpace.NotAllow
        Me.txtKyuyoMonthTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoMonthTo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoMonthTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoMonthTo.Format = "9"
        Me.txtKyuyoMonthTo.Location = New System.Drawing.Point(256, 104)
        Me.txtKyuyoMonthTo.MaxLength = 2
        Me.txtKyuyoMonthTo.Name = "txtKyuyoMonthTo"
        Me.txtKyuyoMonthTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoMonthTo.Size = New System.Drawing.Size(40, 24)
        Me.txtKyuyoMonthTo.TabIndex = 5
        Me.txtKyuyoMonthTo.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKyuyoMonthTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShoyoKaiFrom
        '
        Me.txtShoyoKaiFrom.AllowSpace = GrapeCity.Win.Input.AllowSpace.NotAllow
        Me.txtShoyoKaiFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShoyoKaiFrom.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKaiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoKaiFrom.Format = "9"
        Me.txtShoyoKaiFrom.Location = New System.Drawing.Point(472, 104)
        Me.txtShoyoKaiFrom.MaxLength = 1
        Me.txtShoyoKaiFrom.Name = "txtShoyoKaiFrom"
        Me.txtShoyoKaiFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoKaiFrom.Size = New System.Drawing.Size(40, 24)
        Me.txtShoyoKaiFrom.TabIndex = 6
        Me.txtShoyoKaiFrom.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyoKaiFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShoyoKaiTo
        '
        Me.txtShoyoKaiTo.AllowSpace = GrapeCity.Win.Input.AllowSpace.NotAllow
        Me.txtShoyoKaiTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShoyoKaiTo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKaiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoKaiTo.Format = "9"
        Me.txtShoyoKaiTo.Location = New System.Drawing.Point(576, 104)
        Me.txtShoyoKaiTo.MaxLength = 1
        Me.txtShoyoKaiTo.Name = "txtShoyoKaiTo"
        Me.txtShoyoKaiTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoKaiTo.Size = New System.Drawing.Size(40, 24)
        Me.txtShoyoKaiTo.TabIndex = 7
        Me.txtShoyoKaiTo.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyoKaiTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblFormatChoice
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblFormatChoice.Appearance = Appearance10
        Me.lblFormatChoice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFormatChoice.JustifyFull = True
        Me.lblFormatChoice.Location = New System.Drawing.Point(576, 72)
        Me.lblFormatChoice.Name = "lblFormatChoice"
        Me.lblFormatChoice.Size = New System.Drawing.Size(104, 24)
        Me.lblFormatChoice.TabIndex = 1724
        Me.lblFormatChoice.Text = "フォーマット："
        '
        'pnlFormatChoice
        '
        Me.pnlFormatChoice.Controls.Add(Me.optFormatChoice1)
        Me.pnlFormatChoice.Controls.Add(Me.optFormatChoice2)
        Me.pnlFormatChoice.Location = New System.Drawing.Point(688, 72)
        Me.pnlFormatChoice.Name = "pnlFormatChoice"
        Me.pnlFormatChoice.Size = New System.Drawing.Size(256, 24)
        Me.pnlFormatChoice.TabIndex = 3
        '
        'optFormatChoice1
        '
        Me.optFormatChoice1.Checked = True
        Me.optFormatChoice1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFormatChoice1.Location = New System.Drawing.Point(16, 0)
        Me.optFormatChoice1.Name = "optFormatChoice1"
        Me.optFormatChoice1.Size = New System.Drawing.Size(72, 24)
        Me.optFormatChoice1.TabIndex = 1708
        Me.optFormatChoice1.TabStop = True
        Me.optFormatChoice1.Text = "Excel"
        '
        'optFormatChoice2
        '
        Me.optFormatChoice2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFormatChoice2.Location = New System.Drawing.Point(96, 0)
        Me.optFormatChoice2.Name = "optFormatChoice2"
        Me.optFormatChoice2.Size = New System.Drawing.Size(152, 24)
        Me.optFormatChoice2.TabIndex = 1709
        Me.optFormatChoice2.Text = "テキストファイル"
        '
        'frmNkyTextConvertShoriChoice
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.pnlFormatChoice)
        Me.Controls.Add(Me.lblFormatChoice)
        Me.Controls.Add(Me.txtShoyoKaiTo)
        Me.Controls.Add(Me.txtShoyoKaiFrom)
        Me.Controls.Add(Me.txtKyuyoMonthTo)
        Me.Controls.Add(Me.txtKyuyoMonthFrom)
        Me.Controls.Add(Me.gpbInput)
        Me.Controls.Add(Me.lblKai2)
        Me.Controls.Add(Me.lblKai1)
        Me.Controls.Add(Me.lblShoyoKai)
        Me.Controls.Add(Me.lblMonth2)
        Me.Controls.Add(Me.lblMonth1)
        Me.Controls.Add(Me.lblKyuyoMonth)
        Me.Controls.Add(Me.pnlShoriChoice)
        Me.Controls.Add(Me.btnItemSelect)
        Me.Controls.Add(Me.cboDataList)
        Me.Controls.Add(Me.lblDataList)
        Me.Controls.Add(Me.lblShoriChoice)
        Me.Controls.Add(Me.btnAffirmation)
        Me.Controls.Add(Me.lblKoteGuide)
        Me.Name = "frmNkyTextConvertShoriChoice"
        Me.OutputOrderDirection = Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Yoko
        Me.Text = "テキストファイルコンバート"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblShoriChoice, 0)
        Me.Controls.SetChildIndex(Me.lblDataList, 0)
        Me.Controls.SetChildIndex(Me.cboDataList, 0)
        Me.Controls.SetChildIndex(Me.btnItemSelect, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlShoriChoice, 0)
        Me.Controls.SetChildIndex(Me.lblKyuyoMonth, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.lblMonth1, 0)
        Me.Controls.SetChildIndex(Me.lblMonth2, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoKai, 0)
        Me.Controls.SetChildIndex(Me.lblKai1, 0)
        Me.Controls.SetChildIndex(Me.lblKai2, 0)
        Me.Controls.SetChildIndex(Me.gpbInput, 0)
        Me.Controls.SetChildIndex(Me.txtKyuyoMonthFrom, 0)
        Me.Controls.SetChildIndex(Me.txtKyuyoMonthTo, 0)
        Me.Controls.SetChildIndex(Me.txtShoyoKaiFrom, 0)
        Me.Controls.SetChildIndex(Me.txtShoyoKaiTo, 0)
        Me.Controls.SetChildIndex(Me.lblFormatChoice, 0)
        Me.Controls.SetChildIndex(Me.pnlFormatChoice, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        CType(Me.gpbInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInput.ResumeLayout(False)
        CType(Me.txtTorikomuMotoFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlShoriChoice.ResumeLayout(False)
        CType(Me.txtKyuyoMonthFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoMonthTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoKaiFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoKaiTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFormatChoice.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

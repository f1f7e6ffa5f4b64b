Partial Class frmNkyKyuyoTankaKeisan
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTankaKomokuHyoji As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblWarimashiRitsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtWarimashiRitsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents drvTankaHasuShoriTanni As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents drvTankaHasuShoriKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lstSikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexList
    Friend WithEvents lblTankaHasuShori As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuSentakuKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuSentakuKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbTanka As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboShikyuSentakuKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents txtTankaKomoku As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents JalnorexGroupBox1 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optRoudouKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optRoudouKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optRoudouKbn3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optRoudouKbn4 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optRoudouKbn5 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbRoudouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboMaeTankaHasuShoriKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboMaeTankaHasuShoriTanni As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblMaeTankaHasuShori As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTankaKomokuHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTanka = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.gpbRoudouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optRoudouKbn5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optRoudouKbn4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optRoudouKbn3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optRoudouKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optRoudouKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lstSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexList()
        Me.lblSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShikyuSentakuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShikyuSentakuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuSentakuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboMaeTankaHasuShoriKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.drvTankaHasuShoriKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboMaeTankaHasuShoriTanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.drvTankaHasuShoriTanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblMaeTankaHasuShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTankaHasuShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtWarimashiRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblWarimashiRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTankaKomoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        CType(Me.gpbTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTanka.SuspendLayout()
        CType(Me.gpbRoudouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRoudouKbn.SuspendLayout()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.lstSikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyuSentakuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMaeTankaHasuShoriKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drvTankaHasuShoriKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMaeTankaHasuShoriTanni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.drvTankaHasuShoriTanni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWarimashiRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTankaKomoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.btnAffirmation.TabIndex = 7
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.AutoSize = True
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold)
        Me.lblMainTitle.JustifyFull = True
        Me.lblMainTitle.Location = New System.Drawing.Point(16, 48)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(114, 17)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "単価計算式情報"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTankaKomokuHyoji.Appearance = Appearance2
        Me.lblTankaKomokuHyoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTankaKomokuHyoji.JustifyFull = True
        Me.lblTankaKomokuHyoji.Location = New System.Drawing.Point(40, 80)
        Me.lblTankaKomokuHyoji.Name = "lblTankaKomokuHyoji"
        Me.lblTankaKomokuHyoji.Size = New System.Drawing.Size(80, 24)
        Me.lblTankaKomokuHyoji.TabIndex = 1644
        Me.lblTankaKomokuHyoji.Text = "単価項目"
        Me.gpbTanka.Controls.Add(Me.gpbRoudouKbn)
        Me.gpbTanka.Controls.Add(Me.lblColon6)
        Me.gpbTanka.Controls.Add(Me.lblColon4)
        Me.gpbTanka.Controls.Add(Me.lblColon3)
        Me.gpbTanka.Controls.Add(Me.lblColon5)
        Me.gpbTanka.Controls.Add(Me.lstSikyu)
        Me.gpbTanka.Controls.Add(Me.lblSikyu)
        Me.gpbTanka.Controls.Add(Me.cboShikyuSentakuKbn)
        Me.gpbTanka.Controls.Add(Me.lblShikyuSentakuKbn2)
        Me.gpbTanka.Controls.Add(Me.lblShikyuSentakuKbn1)
        Me.gpbTanka.Controls.Add(Me.cboMaeTankaHasuShoriKbn)
        Me.gpbTanka.Controls.Add(Me.drvTankaHasuShoriKbn)
        Me.gpbTanka.Controls.Add(Me.cboMaeTankaHasuShoriTanni)
        Me.gpbTanka.Controls.Add(Me.drvTankaHasuShoriTanni)
        Me.gpbTanka.Controls.Add(Me.lblMaeTankaHasuShori)
        Me.gpbTanka.Controls.Add(Me.lblTankaHasuShori)
        Me.gpbTanka.Controls.Add(Me.txtWarimashiRitsu)
        Me.gpbTanka.Controls.Add(Me.lblWarimashiRitsu)
        Me.gpbTanka.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbTanka.HeaderAppearance = Appearance3
        Me.gpbTanka.Location = New System.Drawing.Point(40, 120)
        Me.gpbTanka.Name = "gpbTanka"
        Me.gpbTanka.Size = New System.Drawing.Size(744, 440)
        Me.gpbTanka.TabIndex = 1
        Me.gpbTanka.Text = "単価算出設定"
        Me.gpbRoudouKbn.Controls.Add(Me.lblKoyouKbn)
        Me.gpbRoudouKbn.Controls.Add(Me.cboKoyouKbn)
        Me.gpbRoudouKbn.Controls.Add(Me.JalnorexGroupBox1)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbRoudouKbn.HeaderAppearance = Appearance4
        Me.gpbRoudouKbn.Location = New System.Drawing.Point(40, 32)
        Me.gpbRoudouKbn.Name = "gpbRoudouKbn"
        Me.gpbRoudouKbn.Size = New System.Drawing.Size(272, 216)
        Me.gpbRoudouKbn.TabIndex = 1
        Me.gpbRoudouKbn.Text = "所　定　労　働　の　選　択"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance5
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(9, 36)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(104, 16)
        Me.lblKoyouKbn.TabIndex = 0
        Me.lblKoyouKbn.Text = "雇用区分："
        Me.cboKoyouKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(120, 32)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(104, 24)
        Me.cboKoyouKbn.TabIndex = 0
        Me.cboKoyouKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKoyouKbn.Value = ""
        Me.JalnorexGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.JalnorexGroupBox1.Controls.Add(Me.optRoudouKbn5)
        Me.JalnorexGroupBox1.Controls.Add(Me.optRoudouKbn4)
        Me.JalnorexGroupBox1.Controls.Add(Me.optRoudouKbn3)
        Me.JalnorexGroupBox1.Controls.Add(Me.optRoudouKbn2)
        Me.JalnorexGroupBox1.Controls.Add(Me.optRoudouKbn1)
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance6
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(120, 72)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(120, 120)
        Me.JalnorexGroupBox1.TabIndex = 2
        Me.optRoudouKbn5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRoudouKbn5.Location = New System.Drawing.Point(0, 96)
        Me.optRoudouKbn5.Name = "optRoudouKbn5"
        Me.optRoudouKbn5.Size = New System.Drawing.Size(104, 24)
        Me.optRoudouKbn5.TabIndex = 5
        Me.optRoudouKbn5.Text = "当月労働日数"
        Me.optRoudouKbn4.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optRoudouKbn4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRoudouKbn4.Location = New System.Drawing.Point(0, 72)
        Me.optRoudouKbn4.Name = "optRoudouKbn4"
        Me.optRoudouKbn4.Size = New System.Drawing.Size(104, 24)
        Me.optRoudouKbn4.TabIndex = 4
        Me.optRoudouKbn4.Text = "平均労働日数"
        Me.optRoudouKbn4.UseVisualStyleBackColor = False
        Me.optRoudouKbn3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRoudouKbn3.Location = New System.Drawing.Point(0, 48)
        Me.optRoudouKbn3.Name = "optRoudouKbn3"
        Me.optRoudouKbn3.Size = New System.Drawing.Size(104, 24)
        Me.optRoudouKbn3.TabIndex = 3
        Me.optRoudouKbn3.Text = "当月実績時間"
        Me.optRoudouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRoudouKbn2.Location = New System.Drawing.Point(0, 24)
        Me.optRoudouKbn2.Name = "optRoudouKbn2"
        Me.optRoudouKbn2.Size = New System.Drawing.Size(104, 24)
        Me.optRoudouKbn2.TabIndex = 2
        Me.optRoudouKbn2.Text = "当月労働時間"
        Me.optRoudouKbn1.Checked = True
        Me.optRoudouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRoudouKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optRoudouKbn1.Name = "optRoudouKbn1"
        Me.optRoudouKbn1.Size = New System.Drawing.Size(104, 24)
        Me.optRoudouKbn1.TabIndex = 1
        Me.optRoudouKbn1.TabStop = True
        Me.optRoudouKbn1.Text = "平均労働時間"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance7
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(184, 280)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 2324
        Me.lblColon6.Text = "："
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance8
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(184, 360)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 2324
        Me.lblColon4.Text = "："
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance9
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(184, 320)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 2323
        Me.lblColon3.Text = "："
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance10
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(488, 32)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 2322
        Me.lblColon5.Text = "："
        Me.lstSikyu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSikyu.Enabled = False
        Me.lstSikyu.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lstSikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lstSikyu.Location = New System.Drawing.Point(512, 88)
        Me.lstSikyu.Name = "lstSikyu"
        Me.lstSikyu.SingleBorderColor = System.Drawing.Color.SteelBlue
        Me.lstSikyu.Size = New System.Drawing.Size(200, 319)
        Me.lstSikyu.TabIndex = 8
        Me.lstSikyu.TabStop = False
        Appearance11.BorderColor = System.Drawing.Color.SteelBlue
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSikyu.Appearance = Appearance11
        Me.lblSikyu.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblSikyu.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.lblSikyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSikyu.Location = New System.Drawing.Point(512, 64)
        Me.lblSikyu.Name = "lblSikyu"
        Me.lblSikyu.Size = New System.Drawing.Size(200, 24)
        Me.lblSikyu.TabIndex = 1655
        Me.lblSikyu.Text = "支給項目"
        Me.cboShikyuSentakuKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShikyuSentakuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyuSentakuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyuSentakuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() { _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "残業単価", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "欠勤・不就労単価", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShikyuSentakuKbn.Location = New System.Drawing.Point(512, 32)
        Me.cboShikyuSentakuKbn.Name = "cboShikyuSentakuKbn"
        Me.cboShikyuSentakuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboShikyuSentakuKbn.Size = New System.Drawing.Size(200, 24)
        Me.cboShikyuSentakuKbn.TabIndex = 7
        Me.cboShikyuSentakuKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShikyuSentakuKbn.Value = ""
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShikyuSentakuKbn2.Appearance = Appearance12
        Me.lblShikyuSentakuKbn2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyuSentakuKbn2.JustifyFull = True
        Me.lblShikyuSentakuKbn2.Location = New System.Drawing.Point(376, 48)
        Me.lblShikyuSentakuKbn2.Name = "lblShikyuSentakuKbn2"
        Me.lblShikyuSentakuKbn2.Size = New System.Drawing.Size(104, 16)
        Me.lblShikyuSentakuKbn2.TabIndex = 1653
        Me.lblShikyuSentakuKbn2.Text = "支給の選択"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShikyuSentakuKbn1.Appearance = Appearance13
        Me.lblShikyuSentakuKbn1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyuSentakuKbn1.JustifyFull = True
        Me.lblShikyuSentakuKbn1.Location = New System.Drawing.Point(376, 32)
        Me.lblShikyuSentakuKbn1.Name = "lblShikyuSentakuKbn1"
        Me.lblShikyuSentakuKbn1.Size = New System.Drawing.Size(104, 16)
        Me.lblShikyuSentakuKbn1.TabIndex = 1652
        Me.lblShikyuSentakuKbn1.Text = "単価に含む"
        Me.cboMaeTankaHasuShoriKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboMaeTankaHasuShoriKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaeTankaHasuShoriKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboMaeTankaHasuShoriKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() { _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "何もしない", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り捨て", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り上げ", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "四捨五入", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboMaeTankaHasuShoriKbn.Location = New System.Drawing.Point(312, 280)
        Me.cboMaeTankaHasuShoriKbn.Name = "cboMaeTankaHasuShoriKbn"
        Me.cboMaeTankaHasuShoriKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboMaeTankaHasuShoriKbn.Size = New System.Drawing.Size(102, 24)
        Me.cboMaeTankaHasuShoriKbn.TabIndex = 3
        Me.cboMaeTankaHasuShoriKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboMaeTankaHasuShoriKbn.Value = ""
        Me.drvTankaHasuShoriKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.drvTankaHasuShoriKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drvTankaHasuShoriKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.drvTankaHasuShoriKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() { _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り捨て", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り上げ", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "四捨五入", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.drvTankaHasuShoriKbn.Location = New System.Drawing.Point(312, 360)
        Me.drvTankaHasuShoriKbn.Name = "drvTankaHasuShoriKbn"
        Me.drvTankaHasuShoriKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.drvTankaHasuShoriKbn.Size = New System.Drawing.Size(102, 24)
        Me.drvTankaHasuShoriKbn.TabIndex = 6
        Me.drvTankaHasuShoriKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.drvTankaHasuShoriKbn.Value = ""
        Me.cboMaeTankaHasuShoriTanni.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboMaeTankaHasuShoriTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaeTankaHasuShoriTanni.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboMaeTankaHasuShoriTanni.Items.AddRange(New GrapeCity.Win.Input.ComboItem() { _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "1円未満", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "10銭未満", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "1銭未満", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboMaeTankaHasuShoriTanni.Location = New System.Drawing.Point(208, 280)
        Me.cboMaeTankaHasuShoriTanni.Name = "cboMaeTankaHasuShoriTanni"
        Me.cboMaeTankaHasuShoriTanni.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboMaeTankaHasuShoriTanni.Size = New System.Drawing.Size(96, 24)
        Me.cboMaeTankaHasuShoriTanni.TabIndex = 2
        Me.cboMaeTankaHasuShoriTanni.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboMaeTankaHasuShoriTanni.Value = ""
        Me.drvTankaHasuShoriTanni.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.drvTankaHasuShoriTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drvTankaHasuShoriTanni.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.drvTankaHasuShoriTanni.Items.AddRange(New GrapeCity.Win.Input.ComboItem() { _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "1円未満", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "10銭未満", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), _
            New GrapeCity.Win.Input.ComboItem(0, Nothing, "1銭未満", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.drvTankaHasuShoriTanni.Location = New System.Drawing.Point(208, 360)
        Me.drvTankaHasuShoriTanni.Name = "drvTankaHasuShoriTanni"
        Me.drvTankaHasuShoriTanni.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.drvTankaHasuShoriTanni.Size = New System.Drawing.Size(96, 24)
        Me.drvTankaHasuShoriTanni.TabIndex = 5
        Me.drvTankaHasuShoriTanni.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.drvTankaHasuShoriTanni.Value = ""
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMaeTankaHasuShori.Appearance = Appearance14
        Me.lblMaeTankaHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMaeTankaHasuShori.JustifyFull = True
        Me.lblMaeTankaHasuShori.Location = New System.Drawing.Point(24, 280)
        Me.lblMaeTankaHasuShori.Name = "lblMaeTankaHasuShori"
        Me.lblMaeTankaHasuShori.Size = New System.Drawing.Size(152, 24)
        Me.lblMaeTankaHasuShori.TabIndex = 1649
        Me.lblMaeTankaHasuShori.Text = "単価端数処理"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblTankaHasuShori.Appearance = Appearance15
        Me.lblTankaHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTankaHasuShori.JustifyFull = True
        Me.lblTankaHasuShori.Location = New System.Drawing.Point(24, 360)
        Me.lblTankaHasuShori.Name = "lblTankaHasuShori"
        Me.lblTankaHasuShori.Size = New System.Drawing.Size(152, 24)
        Me.lblTankaHasuShori.TabIndex = 1649
        Me.lblTankaHasuShori.Text = "割増単価端数処理"
        Me.txtWarimashiRitsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWarimashiRitsu.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtWarimashiRitsu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtWarimashiRitsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0.000", "")
        Me.txtWarimashiRitsu.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtWarimashiRitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtWarimashiRitsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0.000", "")
        Me.txtWarimashiRitsu.Location = New System.Drawing.Point(208, 320)
        Me.txtWarimashiRitsu.MaxValue = New Decimal(New Integer() {10000, 0, 0, 196608})
        Me.txtWarimashiRitsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtWarimashiRitsu.Name = "txtWarimashiRitsu"
        Me.txtWarimashiRitsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtWarimashiRitsu.Size = New System.Drawing.Size(80, 24)
        Me.txtWarimashiRitsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtWarimashiRitsu.TabIndex = 4
        Me.txtWarimashiRitsu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtWarimashiRitsu.Value = Nothing
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblWarimashiRitsu.Appearance = Appearance16
        Me.lblWarimashiRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblWarimashiRitsu.JustifyFull = True
        Me.lblWarimashiRitsu.Location = New System.Drawing.Point(24, 320)
        Me.lblWarimashiRitsu.Name = "lblWarimashiRitsu"
        Me.lblWarimashiRitsu.Size = New System.Drawing.Size(152, 24)
        Me.lblWarimashiRitsu.TabIndex = 1449
        Me.lblWarimashiRitsu.Text = "割増（倍率）"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance17
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(128, 80)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1648
        Me.lblColon1.Text = "："
        Me.txtTankaKomoku.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtTankaKomoku.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtTankaKomoku.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtTankaKomoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTankaKomoku.Location = New System.Drawing.Point(152, 80)
        Me.txtTankaKomoku.Name = "txtTankaKomoku"
        Me.txtTankaKomoku.ReadOnly = True
        Me.txtTankaKomoku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtTankaKomoku.Size = New System.Drawing.Size(144, 24)
        Me.txtTankaKomoku.TabIndex = 1649
        Me.txtTankaKomoku.TabStop = False
        Me.txtTankaKomoku.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.txtTankaKomoku)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.gpbTanka)
        Me.Controls.Add(Me.lblTankaKomokuHyoji)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoTankaKeisan"
        Me.Text = "単価計算式情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblTankaKomokuHyoji, 0)
        Me.Controls.SetChildIndex(Me.gpbTanka, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtTankaKomoku, 0)
        CType(Me.gpbTanka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTanka.ResumeLayout(False)
        CType(Me.gpbRoudouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRoudouKbn.ResumeLayout(False)
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.lstSikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyuSentakuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMaeTankaHasuShoriKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drvTankaHasuShoriKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMaeTankaHasuShoriTanni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.drvTankaHasuShoriTanni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWarimashiRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTankaKomoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class

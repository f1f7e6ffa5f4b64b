<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersion("11.3.0")> _
Partial Class frmNkyKyuyoFBData
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents JalnorexLabel18 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKaisyaBango As Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaBango As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel6 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel17 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel20 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDataSize As Framework.UI.JalnorexLabel
    Friend WithEvents gpbHurikomiMoto As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboGinkou As Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSikyuugetu As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKobetu As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyuugetu As Framework.UI.JalnorexLabel
    Friend WithEvents dteSikyuubi As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbformat As Framework.UI.JalnorexGroupBox
    Friend WithEvents optKaigyouId2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKaigyouId1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents txtKouzaBangouSyubetu As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKouzaBangouNo As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKaisyaNo As Framework.UI.JalnorexTextEditor
    Friend WithEvents JalnorexPanel3 As Framework.UI.JalnorexPanel
    Friend WithEvents JalnorexPanel5 As Framework.UI.JalnorexPanel
    Friend WithEvents optFile1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFile2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexPanel4 As Framework.UI.JalnorexPanel
    Friend WithEvents optFileiSplitOn As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFileiSplitOff As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbFile As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblDigitalMoneyNote2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigitalMoneyNote1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDejitalOutPut As Framework.UI.JalnorexLabel
    Friend WithEvents gpbformatDigital As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblDigital0A As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0D0A As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0AOff As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0D0AOn As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoriChoice As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbformat = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexPanel5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optFile2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optFile1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexLabel18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDataSize = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexPanel3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optKaigyouId1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKaigyouId2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbHurikomiMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKaisyaNo = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKouzaBangouNo = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKouzaBangouSyubetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKaisyaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboGinkou = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKobetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dteSikyuubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblShoriChoice = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexPanel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optFileiSplitOn = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optFileiSplitOff = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbFile = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblDigitalMoneyNote2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigitalMoneyNote1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDejitalOutPut = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbformatDigital = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblDigital0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0D0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0AOff = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0D0AOn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbformat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbformat.SuspendLayout()
        Me.JalnorexPanel5.SuspendLayout()
        Me.JalnorexPanel3.SuspendLayout()
        CType(Me.gpbHurikomiMoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHurikomiMoto.SuspendLayout()
        CType(Me.txtKaisyaNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKouzaBangouNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKouzaBangouSyubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGinkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexPanel4.SuspendLayout()
        CType(Me.gpbFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFile.SuspendLayout()
        CType(Me.gpbformatDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbformatDigital.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Location = New System.Drawing.Point(488, 72)
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Enabled = False
        Me.JalnorexPanel2.Visible = False
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Enabled = False
        Me.pnlOutputShurui.Location = New System.Drawing.Point(464, 142)
        Me.pnlOutputShurui.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(464, 171)
        Me.pnlPrintShurui.Visible = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Enabled = False
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(464, 66)
        Me.JalnorexGroupBox1.Visible = False
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Enabled = False
        Me.btnAllSelect.Visible = False
        '
        'btnAllClear
        '
        Me.btnAllClear.Enabled = False
        Me.btnAllClear.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(464, 200)
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Enabled = False
        Me.JalnorexPanel1.Location = New System.Drawing.Point(464, 229)
        Me.JalnorexPanel1.Visible = False
        '
        'uclFunction
        '
        Me.uclFunction.F2KeyText = ""
        Me.uclFunction.F3KeyText = ""
        Me.uclFunction.F6KeyText = "出力様式"
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        Me.uclFunction.F8Enabled = False
        Me.uclFunction.F8KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbformat
        '
        Me.gpbformat.Controls.Add(Me.JalnorexPanel5)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel18)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel17)
        Me.gpbformat.Controls.Add(Me.lblDataSize)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel20)
        Me.gpbformat.Controls.Add(Me.JalnorexPanel3)
        Me.gpbformat.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbformat.HeaderAppearance = Appearance1
        Me.gpbformat.Location = New System.Drawing.Point(8, 464)
        Me.gpbformat.Name = "gpbformat"
        Me.gpbformat.Size = New System.Drawing.Size(480, 144)
        Me.gpbformat.TabIndex = 7
        Me.gpbformat.Text = "フォーマット"
        '
        'JalnorexPanel5
        '
        Me.JalnorexPanel5.Controls.Add(Me.optFile2)
        Me.JalnorexPanel5.Controls.Add(Me.optFile1)
        Me.JalnorexPanel5.Location = New System.Drawing.Point(312, 94)
        Me.JalnorexPanel5.Name = "JalnorexPanel5"
        Me.JalnorexPanel5.Size = New System.Drawing.Size(136, 32)
        Me.JalnorexPanel5.TabIndex = 1702
        '
        'optFile2
        '
        Me.optFile2.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFile2.Checked = True
        Me.optFile2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFile2.Location = New System.Drawing.Point(72, 6)
        Me.optFile2.Name = "optFile2"
        Me.optFile2.Size = New System.Drawing.Size(72, 20)
        Me.optFile2.TabIndex = 6
        Me.optFile2.TabStop = True
        Me.optFile2.Text = "しない"
        Me.optFile2.UseVisualStyleBackColor = False
        '
        'optFile1
        '
        Me.optFile1.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFile1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFile1.Location = New System.Drawing.Point(8, 6)
        Me.optFile1.Name = "optFile1"
        Me.optFile1.Size = New System.Drawing.Size(64, 20)
        Me.optFile1.TabIndex = 6
        Me.optFile1.Text = "する"
        Me.optFile1.UseVisualStyleBackColor = False
        '
        'JalnorexLabel18
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.JalnorexLabel18.Appearance = Appearance2
        Me.JalnorexLabel18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel18.JustifyFull = True
        Me.JalnorexLabel18.Location = New System.Drawing.Point(8, 96)
        Me.JalnorexLabel18.Name = "JalnorexLabel18"
        Me.JalnorexLabel18.Size = New System.Drawing.Size(296, 24)
        Me.JalnorexLabel18.TabIndex = 12
        Me.JalnorexLabel18.Text = "ファイル末尾のEOF（0A）挿入："
        '
        'JalnorexLabel17
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.JalnorexLabel17.Appearance = Appearance3
        Me.JalnorexLabel17.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.JalnorexLabel17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel17.JustifyFull = True
        Me.JalnorexLabel17.Location = New System.Drawing.Point(8, 64)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(296, 24)
        Me.JalnorexLabel17.TabIndex = 8
        Me.JalnorexLabel17.Text = "レコード末尾の改行コード（0D0A）挿入："
        '
        'lblDataSize
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDataSize.Appearance = Appearance4
        Me.lblDataSize.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDataSize.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataSize.Location = New System.Drawing.Point(104, 32)
        Me.lblDataSize.Name = "lblDataSize"
        Me.lblDataSize.Size = New System.Drawing.Size(120, 24)
        Me.lblDataSize.TabIndex = 7
        Me.lblDataSize.Text = "120 (Bytes)"
        '
        'JalnorexLabel20
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.JalnorexLabel20.Appearance = Appearance5
        Me.JalnorexLabel20.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.JalnorexLabel20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel20.JustifyFull = True
        Me.JalnorexLabel20.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel20.Name = "JalnorexLabel20"
        Me.JalnorexLabel20.Size = New System.Drawing.Size(96, 24)
        Me.JalnorexLabel20.TabIndex = 6
        Me.JalnorexLabel20.Text = "レコード長：　"
        '
        'JalnorexPanel3
        '
        Me.JalnorexPanel3.Controls.Add(Me.optKaigyouId1)
        Me.JalnorexPanel3.Controls.Add(Me.optKaigyouId2)
        Me.JalnorexPanel3.Location = New System.Drawing.Point(312, 57)
        Me.JalnorexPanel3.Name = "JalnorexPanel3"
        Me.JalnorexPanel3.Size = New System.Drawing.Size(136, 32)
        Me.JalnorexPanel3.TabIndex = 10
        '
        'optKaigyouId1
        '
        Me.optKaigyouId1.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optKaigyouId1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouId1.Location = New System.Drawing.Point(8, 10)
        Me.optKaigyouId1.Name = "optKaigyouId1"
        Me.optKaigyouId1.Size = New System.Drawing.Size(64, 20)
        Me.optKaigyouId1.TabIndex = 5
        Me.optKaigyouId1.Text = "する"
        Me.optKaigyouId1.UseVisualStyleBackColor = False
        '
        'optKaigyouId2
        '
        Me.optKaigyouId2.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optKaigyouId2.Checked = True
        Me.optKaigyouId2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouId2.Location = New System.Drawing.Point(72, 10)
        Me.optKaigyouId2.Name = "optKaigyouId2"
        Me.optKaigyouId2.Size = New System.Drawing.Size(72, 20)
        Me.optKaigyouId2.TabIndex = 5
        Me.optKaigyouId2.TabStop = True
        Me.optKaigyouId2.Text = "しない"
        Me.optKaigyouId2.UseVisualStyleBackColor = False
        '
        'gpbHurikomiMoto
        '
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKaisyaNo)
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKouzaBangouNo)
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKouzaBangouSyubetu)
        Me.gpbHurikomiMoto.Controls.Add(Me.lblKaisyaBango)
        Me.gpbHurikomiMoto.Controls.Add(Me.lblKozaBango)
        Me.gpbHurikomiMoto.Controls.Add(Me.cboGinkou)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel6)
        Me.gpbHurikomiMoto.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbHurikomiMoto.HeaderAppearance = Appearance6
        Me.gpbHurikomiMoto.Location = New System.Drawing.Point(5, 304)
        Me.gpbHurikomiMoto.Name = "gpbHurikomiMoto"
        Me.gpbHurikomiMoto.Size = New System.Drawing.Size(480, 152)
        Me.gpbHurikomiMoto.TabIndex = 6
        Me.gpbHurikomiMoto.Text = "振込元銀行"
        '
        'txtKaisyaNo
        '
        Me.txtKaisyaNo.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKaisyaNo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKaisyaNo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKaisyaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisyaNo.Location = New System.Drawing.Point(104, 96)
        Me.txtKaisyaNo.Name = "txtKaisyaNo"
        Me.txtKaisyaNo.ReadOnly = True
        Me.txtKaisyaNo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKaisyaNo.Size = New System.Drawing.Size(152, 24)
        Me.txtKaisyaNo.TabIndex = 9
        Me.txtKaisyaNo.TabStop = False
        Me.txtKaisyaNo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtKouzaBangouNo
        '
        Me.txtKouzaBangouNo.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKouzaBangouNo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKouzaBangouNo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKouzaBangouNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouzaBangouNo.Location = New System.Drawing.Point(176, 64)
        Me.txtKouzaBangouNo.Name = "txtKouzaBangouNo"
        Me.txtKouzaBangouNo.ReadOnly = True
        Me.txtKouzaBangouNo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKouzaBangouNo.Size = New System.Drawing.Size(152, 24)
        Me.txtKouzaBangouNo.TabIndex = 8
        Me.txtKouzaBangouNo.TabStop = False
        Me.txtKouzaBangouNo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtKouzaBangouSyubetu
        '
        Me.txtKouzaBangouSyubetu.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKouzaBangouSyubetu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKouzaBangouSyubetu.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKouzaBangouSyubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouzaBangouSyubetu.Location = New System.Drawing.Point(104, 64)
        Me.txtKouzaBangouSyubetu.Name = "txtKouzaBangouSyubetu"
        Me.txtKouzaBangouSyubetu.ReadOnly = True
        Me.txtKouzaBangouSyubetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKouzaBangouSyubetu.Size = New System.Drawing.Size(64, 24)
        Me.txtKouzaBangouSyubetu.TabIndex = 7
        Me.txtKouzaBangouSyubetu.TabStop = False
        Me.txtKouzaBangouSyubetu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'lblKaisyaBango
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKaisyaBango.Appearance = Appearance7
        Me.lblKaisyaBango.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaisyaBango.JustifyFull = True
        Me.lblKaisyaBango.Location = New System.Drawing.Point(8, 96)
        Me.lblKaisyaBango.Name = "lblKaisyaBango"
        Me.lblKaisyaBango.Size = New System.Drawing.Size(88, 24)
        Me.lblKaisyaBango.TabIndex = 5
        Me.lblKaisyaBango.Text = "会社番号："
        '
        'lblKozaBango
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKozaBango.Appearance = Appearance8
        Me.lblKozaBango.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKozaBango.JustifyFull = True
        Me.lblKozaBango.Location = New System.Drawing.Point(8, 64)
        Me.lblKozaBango.Name = "lblKozaBango"
        Me.lblKozaBango.Size = New System.Drawing.Size(88, 24)
        Me.lblKozaBango.TabIndex = 2
        Me.lblKozaBango.Text = "口座番号："
        '
        'cboGinkou
        '
        Me.cboGinkou.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboGinkou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGinkou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboGinkou.Location = New System.Drawing.Point(104, 32)
        Me.cboGinkou.MaxDropDownItems = 20
        Me.cboGinkou.MenuCenterEnabled = True
        Me.cboGinkou.MenuLeftEnabled = True
        Me.cboGinkou.MenuRightEnabled = True
        Me.cboGinkou.Name = "cboGinkou"
        Me.cboGinkou.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboGinkou.Size = New System.Drawing.Size(360, 24)
        Me.cboGinkou.TabIndex = 4
        Me.cboGinkou.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboGinkou.Value = ""
        '
        'JalnorexLabel6
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.JalnorexLabel6.Appearance = Appearance9
        Me.JalnorexLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel6.JustifyFull = True
        Me.JalnorexLabel6.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel6.Name = "JalnorexLabel6"
        Me.JalnorexLabel6.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel6.TabIndex = 0
        Me.JalnorexLabel6.Text = "銀行名："
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblKobetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.dteSikyuubi)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance10
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 72)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyuugetu.TabIndex = 5
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(104, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(224, 24)
        Me.cboSikyuugetu.TabIndex = 1
        Me.cboSikyuugetu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSikyuugetu.Value = ""
        '
        'lblKobetu
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKobetu.Appearance = Appearance11
        Me.lblKobetu.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblKobetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetu.JustifyFull = True
        Me.lblKobetu.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetu.Name = "lblKobetu"
        Me.lblKobetu.Size = New System.Drawing.Size(88, 24)
        Me.lblKobetu.TabIndex = 2
        Me.lblKobetu.Text = "支給日："
        '
        'lblSikyuugetu
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance12
        Me.lblSikyuugetu.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyuugetu.JustifyFull = True
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(88, 24)
        Me.lblSikyuugetu.TabIndex = 0
        Me.lblSikyuugetu.Text = "支給月："
        '
        'dteSikyuubi
        '
        Me.dteSikyuubi.Day = 0
        Me.dteSikyuubi.DefaultValue = New Date(CType(0, Long))
        Me.dteSikyuubi.Era = ""
        Me.dteSikyuubi.EraNumber = 0
        Me.dteSikyuubi.EraRangeDate = New Date(CType(0, Long))
        Me.dteSikyuubi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dteSikyuubi.Location = New System.Drawing.Point(104, 64)
        Me.dteSikyuubi.Month = 0
        Me.dteSikyuubi.Name = "dteSikyuubi"
        Me.dteSikyuubi.Size = New System.Drawing.Size(190, 24)
        Me.dteSikyuubi.TabIndex = 2
        Me.dteSikyuubi.Value = New Date(CType(0, Long))
        Me.dteSikyuubi.Year = 0
        '
        'lblShoriChoice
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShoriChoice.Appearance = Appearance13
        Me.lblShoriChoice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoriChoice.Location = New System.Drawing.Point(8, 40)
        Me.lblShoriChoice.Name = "lblShoriChoice"
        Me.lblShoriChoice.Size = New System.Drawing.Size(112, 24)
        Me.lblShoriChoice.TabIndex = 1709
        Me.lblShoriChoice.Text = "給与ＦＢデータ作成"
        '
        'JalnorexPanel4
        '
        Me.JalnorexPanel4.Controls.Add(Me.optFileiSplitOn)
        Me.JalnorexPanel4.Controls.Add(Me.optFileiSplitOff)
        Me.JalnorexPanel4.Location = New System.Drawing.Point(312, 13)
        Me.JalnorexPanel4.Name = "JalnorexPanel4"
        Me.JalnorexPanel4.Size = New System.Drawing.Size(136, 32)
        Me.JalnorexPanel4.TabIndex = 10000
        '
        'optFileiSplitOn
        '
        Me.optFileiSplitOn.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFileiSplitOn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFileiSplitOn.Location = New System.Drawing.Point(8, 10)
        Me.optFileiSplitOn.Name = "optFileiSplitOn"
        Me.optFileiSplitOn.Size = New System.Drawing.Size(64, 20)
        Me.optFileiSplitOn.TabIndex = 3
        Me.optFileiSplitOn.Text = "する"
        Me.optFileiSplitOn.UseVisualStyleBackColor = False
        '
        'optFileiSplitOff
        '
        Me.optFileiSplitOff.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFileiSplitOff.Checked = True
        Me.optFileiSplitOff.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFileiSplitOff.Location = New System.Drawing.Point(72, 10)
        Me.optFileiSplitOff.Name = "optFileiSplitOff"
        Me.optFileiSplitOff.Size = New System.Drawing.Size(72, 20)
        Me.optFileiSplitOff.TabIndex = 3
        Me.optFileiSplitOff.TabStop = True
        Me.optFileiSplitOff.Text = "しない"
        Me.optFileiSplitOff.UseVisualStyleBackColor = False
        '
        'gpbFile
        '
        Me.gpbFile.Controls.Add(Me.lblDigitalMoneyNote2)
        Me.gpbFile.Controls.Add(Me.lblDigitalMoneyNote1)
        Me.gpbFile.Controls.Add(Me.lblDejitalOutPut)
        Me.gpbFile.Controls.Add(Me.JalnorexPanel4)
        Me.gpbFile.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbFile.HeaderAppearance = Appearance14
        Me.gpbFile.Location = New System.Drawing.Point(8, 191)
        Me.gpbFile.Name = "gpbFile"
        Me.gpbFile.Size = New System.Drawing.Size(480, 107)
        Me.gpbFile.TabIndex = 6
        Me.gpbFile.Text = "デジタルマネー支払"
        '
        'lblDigitalMoneyNote2
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblDigitalMoneyNote2.Appearance = Appearance15
        Me.lblDigitalMoneyNote2.AutoSize = True
        Me.lblDigitalMoneyNote2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigitalMoneyNote2.JustifyFull = True
        Me.lblDigitalMoneyNote2.Location = New System.Drawing.Point(21, 75)
        Me.lblDigitalMoneyNote2.Name = "lblDigitalMoneyNote2"
        Me.lblDigitalMoneyNote2.Size = New System.Drawing.Size(456, 14)
        Me.lblDigitalMoneyNote2.TabIndex = 10002
        Me.lblDigitalMoneyNote2.Text = "社員にデジタルマネー振込をおこなう場合は社員情報の振込情報への事前登録が必要です。"
        '
        'lblDigitalMoneyNote1
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblDigitalMoneyNote1.Appearance = Appearance16
        Me.lblDigitalMoneyNote1.AutoSize = True
        Me.lblDigitalMoneyNote1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigitalMoneyNote1.JustifyFull = True
        Me.lblDigitalMoneyNote1.Location = New System.Drawing.Point(8, 51)
        Me.lblDigitalMoneyNote1.Name = "lblDigitalMoneyNote1"
        Me.lblDigitalMoneyNote1.Size = New System.Drawing.Size(433, 15)
        Me.lblDigitalMoneyNote1.TabIndex = 10001
        Me.lblDigitalMoneyNote1.Text = "※デジタルマネー(○○Pay等)への振込が無い場合は""しない""を選択してください。"
        '
        'lblDejitalOutPut
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblDejitalOutPut.Appearance = Appearance17
        Me.lblDejitalOutPut.AutoSize = True
        Me.lblDejitalOutPut.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDejitalOutPut.JustifyFull = True
        Me.lblDejitalOutPut.Location = New System.Drawing.Point(8, 26)
        Me.lblDejitalOutPut.Name = "lblDejitalOutPut"
        Me.lblDejitalOutPut.Size = New System.Drawing.Size(297, 15)
        Me.lblDejitalOutPut.TabIndex = 1
        Me.lblDejitalOutPut.Text = "デジタルマネー支払分の分割出力　　　　　　　　　　　　："
        '
        'gpbformatDigital
        '
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0A)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0D0A)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0AOff)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0D0AOn)
        Me.gpbformatDigital.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance18.ForeColor = System.Drawing.Color.Blue
        Me.gpbformatDigital.HeaderAppearance = Appearance18
        Me.gpbformatDigital.Location = New System.Drawing.Point(8, 464)
        Me.gpbformatDigital.Name = "gpbformatDigital"
        Me.gpbformatDigital.Size = New System.Drawing.Size(480, 144)
        Me.gpbformatDigital.TabIndex = 10000
        Me.gpbformatDigital.Text = "フォーマット"
        '
        'lblDigital0A
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblDigital0A.Appearance = Appearance19
        Me.lblDigital0A.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0A.JustifyFull = True
        Me.lblDigital0A.Location = New System.Drawing.Point(8, 96)
        Me.lblDigital0A.Name = "lblDigital0A"
        Me.lblDigital0A.Size = New System.Drawing.Size(296, 24)
        Me.lblDigital0A.TabIndex = 12
        Me.lblDigital0A.Text = "ファイル末尾のEOF（0A）挿入："
        '
        'lblDigital0D0A
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblDigital0D0A.Appearance = Appearance20
        Me.lblDigital0D0A.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital0D0A.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0D0A.JustifyFull = True
        Me.lblDigital0D0A.Location = New System.Drawing.Point(8, 64)
        Me.lblDigital0D0A.Name = "lblDigital0D0A"
        Me.lblDigital0D0A.Size = New System.Drawing.Size(296, 24)
        Me.lblDigital0D0A.TabIndex = 8
        Me.lblDigital0D0A.Text = "レコード末尾の改行コード（0D0A）挿入："
        '
        'lblDigital0AOff
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblDigital0AOff.Appearance = Appearance21
        Me.lblDigital0AOff.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital0AOff.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0AOff.Location = New System.Drawing.Point(320, 94)
        Me.lblDigital0AOff.Name = "lblDigital0AOff"
        Me.lblDigital0AOff.Size = New System.Drawing.Size(120, 24)
        Me.lblDigital0AOff.TabIndex = 7
        Me.lblDigital0AOff.Text = "しない"
        '
        'lblDigital
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblDigital.Appearance = Appearance22
        Me.lblDigital.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital.JustifyFull = True
        Me.lblDigital.Location = New System.Drawing.Point(8, 32)
        Me.lblDigital.Name = "lblDigital"
        Me.lblDigital.Size = New System.Drawing.Size(423, 24)
        Me.lblDigital.TabIndex = 6
        Me.lblDigital.Text = "デジタルマネー支払のフォーマットは以下の設定で固定となります。"
        '
        'lblDigital0D0AOn
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblDigital0D0AOn.Appearance = Appearance23
        Me.lblDigital0D0AOn.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital0D0AOn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0D0AOn.Location = New System.Drawing.Point(320, 64)
        Me.lblDigital0D0AOn.Name = "lblDigital0D0AOn"
        Me.lblDigital0D0AOn.Size = New System.Drawing.Size(120, 24)
        Me.lblDigital0D0AOn.TabIndex = 13
        Me.lblDigital0D0AOn.Text = "する"
        '
        'frmNkyKyuyoFBData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbFile)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.Controls.Add(Me.gpbHurikomiMoto)
        Me.Controls.Add(Me.lblShoriChoice)
        Me.Controls.Add(Me.gpbformat)
        Me.Controls.Add(Me.gpbformatDigital)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmNkyKyuyoFBData"
        Me.OutputOrderDirection = CType(1, Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.Text = "給与FBデータ作成"
        Me.Controls.SetChildIndex(Me.gpbformatDigital, 0)
        Me.Controls.SetChildIndex(Me.gpbformat, 0)
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.lblShoriChoice, 0)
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
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbHurikomiMoto, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbFile, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbformat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbformat.ResumeLayout(False)
        Me.JalnorexPanel5.ResumeLayout(False)
        Me.JalnorexPanel3.ResumeLayout(False)
        CType(Me.gpbHurikomiMoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHurikomiMoto.ResumeLayout(False)
        CType(Me.txtKaisyaNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKouzaBangouNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKouzaBangouSyubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGinkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexPanel4.ResumeLayout(False)
        CType(Me.gpbFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFile.ResumeLayout(False)
        Me.gpbFile.PerformLayout()
        CType(Me.gpbformatDigital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbformatDigital.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

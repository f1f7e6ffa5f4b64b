Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShoyoFBData
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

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
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSikyuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKobetuSikyubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKobetuSikyubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyuKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbFormat = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblFileSyutan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaigyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblRecodeHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblRecode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optFileSyutanSuru = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optFileSyutanNasi = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexGroupBox9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optKaigyouSuru = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKaigyouNasi = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbFurikomi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKaisyaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKozaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKozaBangoSyubetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKaisyaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGinkoMei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKozaBango = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboGinko = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShoriChoice = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbFile = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblDigitalMoneyNote2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigitalMoneyNote1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDejitalOutPut = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexPanel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optFileiSplitOn = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optFileiSplitOff = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbformatDigital = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblDigital0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0D0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0D0AOn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblDigital0AOff = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuBi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuBi.SuspendLayout()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFormat.SuspendLayout()
        CType(Me.JalnorexGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox9.SuspendLayout()
        CType(Me.gpbFurikomi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFurikomi.SuspendLayout()
        CType(Me.txtKaisyaBango, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaBango, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKozaBangoSyubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGinko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFile.SuspendLayout()
        Me.JalnorexPanel4.SuspendLayout()
        CType(Me.gpbformatDigital, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbformatDigital.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Location = New System.Drawing.Point(488, 72)
        Me.pnlOutput.Size = New System.Drawing.Size(523, 406)
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Location = New System.Drawing.Point(240, 160)
        Me.JalnorexPanel2.Size = New System.Drawing.Size(8, 8)
        Me.JalnorexPanel2.Visible = False
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Visible = True
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(240, 160)
        Me.pnlOutputShurui.Size = New System.Drawing.Size(8, 8)
        Me.pnlOutputShurui.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(240, 160)
        Me.pnlPrintShurui.Size = New System.Drawing.Size(8, 8)
        Me.pnlPrintShurui.Visible = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(240, 160)
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(8, 8)
        Me.JalnorexGroupBox1.Visible = False
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Location = New System.Drawing.Point(240, 160)
        Me.btnAllSelect.Size = New System.Drawing.Size(8, 8)
        Me.btnAllSelect.Visible = False
        '
        'btnAllClear
        '
        Me.btnAllClear.Location = New System.Drawing.Point(240, 160)
        Me.btnAllClear.Size = New System.Drawing.Size(8, 8)
        Me.btnAllClear.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(240, 160)
        Me.pnlDuplex.Size = New System.Drawing.Size(8, 8)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(240, 160)
        Me.JalnorexPanel1.Size = New System.Drawing.Size(8, 8)
        Me.JalnorexPanel1.Visible = False
        '
        'uclFunction
        '
        Me.uclFunction.F2Enabled = False
        Me.uclFunction.F2KeyText = ""
        Me.uclFunction.F3Enabled = False
        Me.uclFunction.F3KeyText = ""
        Me.uclFunction.F5Enabled = False
        Me.uclFunction.F5KeyText = ""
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
        'gpbSikyuBi
        '
        Me.gpbSikyuBi.Controls.Add(Me.txtKobetuSikyubi)
        Me.gpbSikyuBi.Controls.Add(Me.lblSikyukai)
        Me.gpbSikyuBi.Controls.Add(Me.lblKobetuSikyubi)
        Me.gpbSikyuBi.Controls.Add(Me.cboSikyuKai)
        Me.gpbSikyuBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuBi.HeaderAppearance = Appearance1
        Me.gpbSikyuBi.Location = New System.Drawing.Point(5, 72)
        Me.gpbSikyuBi.Name = "gpbSikyuBi"
        Me.gpbSikyuBi.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyuBi.TabIndex = 1
        Me.gpbSikyuBi.Text = "支給回"
        '
        'txtKobetuSikyubi
        '
        Me.txtKobetuSikyubi.Day = 0
        Me.txtKobetuSikyubi.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubi.Era = ""
        Me.txtKobetuSikyubi.EraNumber = 0
        Me.txtKobetuSikyubi.EraRangeDate = New Date(CType(0, Long))
        Me.txtKobetuSikyubi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubi.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKobetuSikyubi.Location = New System.Drawing.Point(104, 64)
        Me.txtKobetuSikyubi.Month = 0
        Me.txtKobetuSikyubi.Name = "txtKobetuSikyubi"
        Me.txtKobetuSikyubi.Size = New System.Drawing.Size(190, 24)
        Me.txtKobetuSikyubi.TabIndex = 2
        Me.txtKobetuSikyubi.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubi.Year = 0
        '
        'lblSikyukai
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSikyukai.Appearance = Appearance2
        Me.lblSikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyukai.JustifyFull = True
        Me.lblSikyukai.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyukai.Name = "lblSikyukai"
        Me.lblSikyukai.Size = New System.Drawing.Size(88, 24)
        Me.lblSikyukai.TabIndex = 170
        Me.lblSikyukai.Text = "支給回："
        '
        'lblKobetuSikyubi
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyubi.Appearance = Appearance3
        Me.lblKobetuSikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyubi.JustifyFull = True
        Me.lblKobetuSikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetuSikyubi.Name = "lblKobetuSikyubi"
        Me.lblKobetuSikyubi.Size = New System.Drawing.Size(88, 24)
        Me.lblKobetuSikyubi.TabIndex = 171
        Me.lblKobetuSikyubi.Text = "支給日："
        '
        'cboSikyuKai
        '
        Me.cboSikyuKai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuKai.Location = New System.Drawing.Point(104, 32)
        Me.cboSikyuKai.Name = "cboSikyuKai"
        Me.cboSikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuKai.Size = New System.Drawing.Size(224, 24)
        Me.cboSikyuKai.TabIndex = 1
        Me.cboSikyuKai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSikyuKai.Value = ""
        '
        'gpbFormat
        '
        Me.gpbFormat.Controls.Add(Me.lblFileSyutan)
        Me.gpbFormat.Controls.Add(Me.lblKaigyou)
        Me.gpbFormat.Controls.Add(Me.lblRecodeHoji)
        Me.gpbFormat.Controls.Add(Me.lblRecode)
        Me.gpbFormat.Controls.Add(Me.optFileSyutanSuru)
        Me.gpbFormat.Controls.Add(Me.optFileSyutanNasi)
        Me.gpbFormat.Controls.Add(Me.JalnorexGroupBox9)
        Me.gpbFormat.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbFormat.HeaderAppearance = Appearance4
        Me.gpbFormat.Location = New System.Drawing.Point(5, 467)
        Me.gpbFormat.Name = "gpbFormat"
        Me.gpbFormat.Size = New System.Drawing.Size(480, 144)
        Me.gpbFormat.TabIndex = 3
        Me.gpbFormat.Text = "フォーマット"
        '
        'lblFileSyutan
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblFileSyutan.Appearance = Appearance5
        Me.lblFileSyutan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFileSyutan.JustifyFull = True
        Me.lblFileSyutan.Location = New System.Drawing.Point(8, 96)
        Me.lblFileSyutan.Name = "lblFileSyutan"
        Me.lblFileSyutan.Size = New System.Drawing.Size(296, 24)
        Me.lblFileSyutan.TabIndex = 19
        Me.lblFileSyutan.Text = "ファイル末尾のEOF（0A）挿入："
        '
        'lblKaigyou
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKaigyou.Appearance = Appearance6
        Me.lblKaigyou.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblKaigyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaigyou.JustifyFull = True
        Me.lblKaigyou.Location = New System.Drawing.Point(8, 64)
        Me.lblKaigyou.Name = "lblKaigyou"
        Me.lblKaigyou.Size = New System.Drawing.Size(296, 24)
        Me.lblKaigyou.TabIndex = 16
        Me.lblKaigyou.Text = "レコード末尾の改行コード（0D0A）挿入："
        '
        'lblRecodeHoji
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblRecodeHoji.Appearance = Appearance7
        Me.lblRecodeHoji.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblRecodeHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRecodeHoji.Location = New System.Drawing.Point(104, 32)
        Me.lblRecodeHoji.Name = "lblRecodeHoji"
        Me.lblRecodeHoji.Size = New System.Drawing.Size(120, 24)
        Me.lblRecodeHoji.TabIndex = 15
        Me.lblRecodeHoji.Text = "120 (Byte)"
        '
        'lblRecode
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblRecode.Appearance = Appearance8
        Me.lblRecode.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblRecode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRecode.JustifyFull = True
        Me.lblRecode.Location = New System.Drawing.Point(8, 32)
        Me.lblRecode.Name = "lblRecode"
        Me.lblRecode.Size = New System.Drawing.Size(96, 24)
        Me.lblRecode.TabIndex = 14
        Me.lblRecode.Text = "レコード長：　"
        '
        'optFileSyutanSuru
        '
        Me.optFileSyutanSuru.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFileSyutanSuru.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFileSyutanSuru.Location = New System.Drawing.Point(320, 99)
        Me.optFileSyutanSuru.Name = "optFileSyutanSuru"
        Me.optFileSyutanSuru.Size = New System.Drawing.Size(64, 20)
        Me.optFileSyutanSuru.TabIndex = 17
        Me.optFileSyutanSuru.Text = "する"
        Me.optFileSyutanSuru.UseVisualStyleBackColor = False
        '
        'optFileSyutanNasi
        '
        Me.optFileSyutanNasi.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optFileSyutanNasi.Checked = True
        Me.optFileSyutanNasi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFileSyutanNasi.Location = New System.Drawing.Point(384, 99)
        Me.optFileSyutanNasi.Name = "optFileSyutanNasi"
        Me.optFileSyutanNasi.Size = New System.Drawing.Size(72, 20)
        Me.optFileSyutanNasi.TabIndex = 20
        Me.optFileSyutanNasi.TabStop = True
        Me.optFileSyutanNasi.Text = "しない"
        Me.optFileSyutanNasi.UseVisualStyleBackColor = False
        '
        'JalnorexGroupBox9
        '
        Me.JalnorexGroupBox9.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.JalnorexGroupBox9.Controls.Add(Me.optKaigyouSuru)
        Me.JalnorexGroupBox9.Controls.Add(Me.optKaigyouNasi)
        Me.JalnorexGroupBox9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance9.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox9.HeaderAppearance = Appearance9
        Me.JalnorexGroupBox9.Location = New System.Drawing.Point(304, 50)
        Me.JalnorexGroupBox9.Name = "JalnorexGroupBox9"
        Me.JalnorexGroupBox9.Size = New System.Drawing.Size(160, 40)
        Me.JalnorexGroupBox9.TabIndex = 1
        '
        'optKaigyouSuru
        '
        Me.optKaigyouSuru.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optKaigyouSuru.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouSuru.Location = New System.Drawing.Point(16, 16)
        Me.optKaigyouSuru.Name = "optKaigyouSuru"
        Me.optKaigyouSuru.Size = New System.Drawing.Size(64, 20)
        Me.optKaigyouSuru.TabIndex = 18
        Me.optKaigyouSuru.Text = "する"
        Me.optKaigyouSuru.UseVisualStyleBackColor = False
        '
        'optKaigyouNasi
        '
        Me.optKaigyouNasi.BackColor = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.optKaigyouNasi.Checked = True
        Me.optKaigyouNasi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouNasi.Location = New System.Drawing.Point(80, 16)
        Me.optKaigyouNasi.Name = "optKaigyouNasi"
        Me.optKaigyouNasi.Size = New System.Drawing.Size(72, 20)
        Me.optKaigyouNasi.TabIndex = 21
        Me.optKaigyouNasi.TabStop = True
        Me.optKaigyouNasi.Text = "しない"
        Me.optKaigyouNasi.UseVisualStyleBackColor = False
        '
        'gpbFurikomi
        '
        Me.gpbFurikomi.Controls.Add(Me.txtKaisyaBango)
        Me.gpbFurikomi.Controls.Add(Me.txtKozaBango)
        Me.gpbFurikomi.Controls.Add(Me.txtKozaBangoSyubetu)
        Me.gpbFurikomi.Controls.Add(Me.lblKaisyaBango)
        Me.gpbFurikomi.Controls.Add(Me.lblGinkoMei)
        Me.gpbFurikomi.Controls.Add(Me.lblKozaBango)
        Me.gpbFurikomi.Controls.Add(Me.cboGinko)
        Me.gpbFurikomi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.gpbFurikomi.HeaderAppearance = Appearance10
        Me.gpbFurikomi.Location = New System.Drawing.Point(5, 307)
        Me.gpbFurikomi.Name = "gpbFurikomi"
        Me.gpbFurikomi.Size = New System.Drawing.Size(480, 152)
        Me.gpbFurikomi.TabIndex = 2
        Me.gpbFurikomi.Text = "振込元銀行"
        '
        'txtKaisyaBango
        '
        Me.txtKaisyaBango.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKaisyaBango.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKaisyaBango.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKaisyaBango.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisyaBango.Location = New System.Drawing.Point(104, 96)
        Me.txtKaisyaBango.Name = "txtKaisyaBango"
        Me.txtKaisyaBango.ReadOnly = True
        Me.txtKaisyaBango.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKaisyaBango.Size = New System.Drawing.Size(152, 24)
        Me.txtKaisyaBango.TabIndex = 175
        Me.txtKaisyaBango.TabStop = False
        Me.txtKaisyaBango.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtKozaBango
        '
        Me.txtKozaBango.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKozaBango.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKozaBango.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKozaBango.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKozaBango.Location = New System.Drawing.Point(104, 64)
        Me.txtKozaBango.Name = "txtKozaBango"
        Me.txtKozaBango.ReadOnly = True
        Me.txtKozaBango.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKozaBango.Size = New System.Drawing.Size(64, 24)
        Me.txtKozaBango.TabIndex = 174
        Me.txtKozaBango.TabStop = False
        Me.txtKozaBango.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtKozaBangoSyubetu
        '
        Me.txtKozaBangoSyubetu.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtKozaBangoSyubetu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKozaBangoSyubetu.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKozaBangoSyubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKozaBangoSyubetu.Location = New System.Drawing.Point(176, 64)
        Me.txtKozaBangoSyubetu.Name = "txtKozaBangoSyubetu"
        Me.txtKozaBangoSyubetu.ReadOnly = True
        Me.txtKozaBangoSyubetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKozaBangoSyubetu.Size = New System.Drawing.Size(152, 24)
        Me.txtKozaBangoSyubetu.TabIndex = 173
        Me.txtKozaBangoSyubetu.TabStop = False
        Me.txtKozaBangoSyubetu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'lblKaisyaBango
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKaisyaBango.Appearance = Appearance11
        Me.lblKaisyaBango.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaisyaBango.JustifyFull = True
        Me.lblKaisyaBango.Location = New System.Drawing.Point(8, 96)
        Me.lblKaisyaBango.Name = "lblKaisyaBango"
        Me.lblKaisyaBango.Size = New System.Drawing.Size(88, 24)
        Me.lblKaisyaBango.TabIndex = 172
        Me.lblKaisyaBango.Text = "会社番号："
        '
        'lblGinkoMei
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblGinkoMei.Appearance = Appearance12
        Me.lblGinkoMei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGinkoMei.JustifyFull = True
        Me.lblGinkoMei.Location = New System.Drawing.Point(8, 32)
        Me.lblGinkoMei.Name = "lblGinkoMei"
        Me.lblGinkoMei.Size = New System.Drawing.Size(88, 24)
        Me.lblGinkoMei.TabIndex = 170
        Me.lblGinkoMei.Text = "銀行名："
        '
        'lblKozaBango
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKozaBango.Appearance = Appearance13
        Me.lblKozaBango.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKozaBango.JustifyFull = True
        Me.lblKozaBango.Location = New System.Drawing.Point(8, 64)
        Me.lblKozaBango.Name = "lblKozaBango"
        Me.lblKozaBango.Size = New System.Drawing.Size(88, 24)
        Me.lblKozaBango.TabIndex = 171
        Me.lblKozaBango.Text = "口座番号："
        '
        'cboGinko
        '
        Me.cboGinko.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboGinko.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGinko.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboGinko.Location = New System.Drawing.Point(104, 32)
        Me.cboGinko.MaxDropDownItems = 20
        Me.cboGinko.Name = "cboGinko"
        Me.cboGinko.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboGinko.Size = New System.Drawing.Size(360, 24)
        Me.cboGinko.TabIndex = 3
        Me.cboGinko.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboGinko.Value = ""
        '
        'lblShoriChoice
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblShoriChoice.Appearance = Appearance14
        Me.lblShoriChoice.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoriChoice.Location = New System.Drawing.Point(8, 40)
        Me.lblShoriChoice.Name = "lblShoriChoice"
        Me.lblShoriChoice.Size = New System.Drawing.Size(112, 24)
        Me.lblShoriChoice.TabIndex = 1708
        Me.lblShoriChoice.Text = "賞与ＦＢデータ作成"
        '
        'gpbFile
        '
        Me.gpbFile.Controls.Add(Me.lblDigitalMoneyNote2)
        Me.gpbFile.Controls.Add(Me.lblDigitalMoneyNote1)
        Me.gpbFile.Controls.Add(Me.lblDejitalOutPut)
        Me.gpbFile.Controls.Add(Me.JalnorexPanel4)
        Me.gpbFile.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance15.ForeColor = System.Drawing.Color.Blue
        Me.gpbFile.HeaderAppearance = Appearance15
        Me.gpbFile.Location = New System.Drawing.Point(5, 193)
        Me.gpbFile.Name = "gpbFile"
        Me.gpbFile.Size = New System.Drawing.Size(480, 107)
        Me.gpbFile.TabIndex = 2
        Me.gpbFile.Text = "デジタルマネー支払"
        '
        'lblDigitalMoneyNote2
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblDigitalMoneyNote2.Appearance = Appearance16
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
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblDigitalMoneyNote1.Appearance = Appearance17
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
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblDejitalOutPut.Appearance = Appearance18
        Me.lblDejitalOutPut.AutoSize = True
        Me.lblDejitalOutPut.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDejitalOutPut.JustifyFull = True
        Me.lblDejitalOutPut.Location = New System.Drawing.Point(8, 26)
        Me.lblDejitalOutPut.Name = "lblDejitalOutPut"
        Me.lblDejitalOutPut.Size = New System.Drawing.Size(297, 15)
        Me.lblDejitalOutPut.TabIndex = 1
        Me.lblDejitalOutPut.Text = "デジタルマネー支払分の分割出力　　　　　　　　　　　　："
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
        'gpbformatDigital
        '
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0A)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0D0A)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0D0AOn)
        Me.gpbformatDigital.Controls.Add(Me.lblDigital0AOff)
        Me.gpbformatDigital.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance19.ForeColor = System.Drawing.Color.Blue
        Me.gpbformatDigital.HeaderAppearance = Appearance19
        Me.gpbformatDigital.Location = New System.Drawing.Point(5, 467)
        Me.gpbformatDigital.Name = "gpbformatDigital"
        Me.gpbformatDigital.Size = New System.Drawing.Size(480, 144)
        Me.gpbformatDigital.TabIndex = 10001
        Me.gpbformatDigital.Text = "フォーマット"
        '
        'lblDigital0A
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblDigital0A.Appearance = Appearance20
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
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblDigital0D0A.Appearance = Appearance21
        Me.lblDigital0D0A.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital0D0A.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0D0A.JustifyFull = True
        Me.lblDigital0D0A.Location = New System.Drawing.Point(8, 64)
        Me.lblDigital0D0A.Name = "lblDigital0D0A"
        Me.lblDigital0D0A.Size = New System.Drawing.Size(296, 24)
        Me.lblDigital0D0A.TabIndex = 8
        Me.lblDigital0D0A.Text = "レコード末尾の改行コード（0D0A）挿入："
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
        'lblDigital0AOff
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblDigital0AOff.Appearance = Appearance24
        Me.lblDigital0AOff.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblDigital0AOff.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDigital0AOff.Location = New System.Drawing.Point(320, 94)
        Me.lblDigital0AOff.Name = "lblDigital0AOff"
        Me.lblDigital0AOff.Size = New System.Drawing.Size(120, 24)
        Me.lblDigital0AOff.TabIndex = 7
        Me.lblDigital0AOff.Text = "しない"
        '
        'frmNkyShoyoFBData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbFormat)
        Me.Controls.Add(Me.gpbSikyuBi)
        Me.Controls.Add(Me.gpbFile)
        Me.Controls.Add(Me.lblShoriChoice)
        Me.Controls.Add(Me.gpbFurikomi)
        Me.Controls.Add(Me.gpbformatDigital)
        Me.Name = "frmNkyShoyoFBData"
        Me.OutputOrderDirection = CType(1, Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.Text = "賞与ＦＢデータ作成"
        Me.Controls.SetChildIndex(Me.gpbformatDigital, 0)
        Me.Controls.SetChildIndex(Me.gpbFurikomi, 0)
        Me.Controls.SetChildIndex(Me.lblShoriChoice, 0)
        Me.Controls.SetChildIndex(Me.gpbFile, 0)
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuBi, 0)
        Me.Controls.SetChildIndex(Me.gpbFormat, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuBi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuBi.ResumeLayout(False)
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFormat.ResumeLayout(False)
        CType(Me.JalnorexGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox9.ResumeLayout(False)
        CType(Me.gpbFurikomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFurikomi.ResumeLayout(False)
        CType(Me.txtKaisyaBango, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaBango, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKozaBangoSyubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGinko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFile.ResumeLayout(False)
        Me.gpbFile.PerformLayout()
        Me.JalnorexPanel4.ResumeLayout(False)
        CType(Me.gpbformatDigital, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbformatDigital.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbSikyuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuKai As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblSikyukai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKobetuSikyubi As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKobetuSikyubi As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbFurikomi As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGinkoMei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbFormat As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtKaisyaBango As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaBango As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKozaBangoSyubetu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblKaisyaBango As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKozaBango As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboGinko As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblRecodeHoji As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblRecode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKaigyou As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optKaigyouSuru As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKaigyouNasi As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblFileSyutan As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optFileSyutanSuru As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optFileSyutanNasi As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexGroupBox9 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbFile As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblDigitalMoneyNote2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigitalMoneyNote1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDejitalOutPut As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexPanel4 As Framework.UI.JalnorexPanel
    Friend WithEvents optFileiSplitOn As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFileiSplitOff As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbformatDigital As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblDigital0A As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0D0A As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0D0AOn As Framework.UI.JalnorexLabel
    Friend WithEvents lblDigital0AOff As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoriChoice As Framework.UI.JalnorexLabel
End Class

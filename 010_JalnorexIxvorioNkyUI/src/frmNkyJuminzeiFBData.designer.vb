<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyJuminzeiFBData
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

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
        Me.gpbHurikomiMoto = New Framework.UI.JalnorexGroupBox()
        Me.txtKaisyaNo = New Framework.UI.JalnorexTextEditor()
        Me.txtKouzaBangouNo = New Framework.UI.JalnorexTextEditor()
        Me.txtKouzaBangouSyubetu = New Framework.UI.JalnorexTextEditor()
        Me.dteHurikomiBi = New Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLabel7 = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel19 = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel26 = New Framework.UI.JalnorexLabel()
        Me.cboGinkou = New Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel6 = New Framework.UI.JalnorexLabel()
        Me.gpbformat = New Framework.UI.JalnorexGroupBox()
        Me.JalnorexPanel3 = New Framework.UI.JalnorexPanel()
        Me.optKaigyouId1 = New Framework.UI.JalnorexRadioButton()
        Me.optKaigyouId2 = New Framework.UI.JalnorexRadioButton()
        Me.JalnorexLabel18 = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel17 = New Framework.UI.JalnorexLabel()
        Me.lblDataSize = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel20 = New Framework.UI.JalnorexLabel()
        Me.JalnorexPanel4 = New Framework.UI.JalnorexPanel()
        Me.optFile1 = New Framework.UI.JalnorexRadioButton()
        Me.optFile2 = New Framework.UI.JalnorexRadioButton()
        Me.JalnorexLabel1 = New Framework.UI.JalnorexLabel()
        Me.gpbSikyuugetu = New Framework.UI.JalnorexGroupBox()
        Me.cboSikyuugetu = New Framework.UI.JalnorexComboEditor()
        Me.gpbSyuturyokuHani = New Framework.UI.JalnorexGroupBox()
        Me.cboSityousonTo = New Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel9 = New Framework.UI.JalnorexLabel()
        Me.cboSityousonFrom = New Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel3 = New Framework.UI.JalnorexLabel()
        Me.txtDataSize = New Framework.UI.JalnorexTextEditor()
        Me.lblJuminzeiFBData = New Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        CType(Me.gpbHurikomiMoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHurikomiMoto.SuspendLayout()
        CType(Me.txtKaisyaNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKouzaBangouNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKouzaBangouSyubetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGinkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbformat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbformat.SuspendLayout()
        Me.JalnorexPanel3.SuspendLayout()
        Me.JalnorexPanel4.SuspendLayout()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuHani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuHani.SuspendLayout()
        CType(Me.cboSityousonTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSityousonFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDataSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Size = New System.Drawing.Size(8, 8)
        Me.pnlOutput.Visible = False
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Size = New System.Drawing.Size(8, 8)
        Me.JalnorexPanel2.Visible = False
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Size = New System.Drawing.Size(8, 8)
        Me.pnlOutputShurui.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Size = New System.Drawing.Size(8, 8)
        Me.pnlPrintShurui.Visible = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(8, 8)
        Me.JalnorexGroupBox1.Visible = False
        '
        'btnAllSelect
        '
        Me.btnAllSelect.Size = New System.Drawing.Size(8, 8)
        Me.btnAllSelect.Visible = False
        '
        'btnAllClear
        '
        Me.btnAllClear.Size = New System.Drawing.Size(8, 8)
        Me.btnAllClear.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Size = New System.Drawing.Size(8, 8)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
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
        'gpbHurikomiMoto
        '
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKaisyaNo)
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKouzaBangouNo)
        Me.gpbHurikomiMoto.Controls.Add(Me.txtKouzaBangouSyubetu)
        Me.gpbHurikomiMoto.Controls.Add(Me.dteHurikomiBi)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel7)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel19)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel26)
        Me.gpbHurikomiMoto.Controls.Add(Me.cboGinkou)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel6)
        Me.gpbHurikomiMoto.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbHurikomiMoto.HeaderAppearance = Appearance1
        Me.gpbHurikomiMoto.Location = New System.Drawing.Point(8, 160)
        Me.gpbHurikomiMoto.Name = "gpbHurikomiMoto"
        Me.gpbHurikomiMoto.Size = New System.Drawing.Size(496, 184)
        Me.gpbHurikomiMoto.TabIndex = 3
        Me.gpbHurikomiMoto.Text = "振込元"
        '
        'txtKaisyaNo
        '
        Me.txtKaisyaNo.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKaisyaNo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKaisyaNo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaisyaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKaisyaNo.Format = "Aa9"
        Me.txtKaisyaNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKaisyaNo.Location = New System.Drawing.Point(104, 96)
        Me.txtKaisyaNo.MaxLength = 10
        Me.txtKaisyaNo.Name = "txtKaisyaNo"
        Me.txtKaisyaNo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKaisyaNo.Size = New System.Drawing.Size(152, 24)
        Me.txtKaisyaNo.TabIndex = 4
        Me.txtKaisyaNo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKouzaBangouNo
        '
        Me.txtKouzaBangouNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKouzaBangouNo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKouzaBangouNo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKouzaBangouNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouzaBangouNo.Location = New System.Drawing.Point(176, 64)
        Me.txtKouzaBangouNo.Name = "txtKouzaBangouNo"
        Me.txtKouzaBangouNo.ReadOnly = True
        Me.txtKouzaBangouNo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKouzaBangouNo.Size = New System.Drawing.Size(152, 24)
        Me.txtKouzaBangouNo.TabIndex = 3
        Me.txtKouzaBangouNo.TabStop = False
        Me.txtKouzaBangouNo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKouzaBangouSyubetu
        '
        Me.txtKouzaBangouSyubetu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKouzaBangouSyubetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKouzaBangouSyubetu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKouzaBangouSyubetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKouzaBangouSyubetu.Location = New System.Drawing.Point(104, 64)
        Me.txtKouzaBangouSyubetu.Name = "txtKouzaBangouSyubetu"
        Me.txtKouzaBangouSyubetu.ReadOnly = True
        Me.txtKouzaBangouSyubetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKouzaBangouSyubetu.Size = New System.Drawing.Size(64, 24)
        Me.txtKouzaBangouSyubetu.TabIndex = 2
        Me.txtKouzaBangouSyubetu.TabStop = False
        Me.txtKouzaBangouSyubetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'dteHurikomiBi
        '
        Me.dteHurikomiBi.Day = 0
        Me.dteHurikomiBi.DefaultValue = New Date(CType(0, Long))
        Me.dteHurikomiBi.Era = ""
        Me.dteHurikomiBi.EraNumber = 0
        Me.dteHurikomiBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dteHurikomiBi.Location = New System.Drawing.Point(104, 128)
        Me.dteHurikomiBi.Month = 0
        Me.dteHurikomiBi.Name = "dteHurikomiBi"
        Me.dteHurikomiBi.Size = New System.Drawing.Size(190, 24)
        Me.dteHurikomiBi.TabIndex = 5
        Me.dteHurikomiBi.Value = New Date(CType(0, Long))
        Me.dteHurikomiBi.Year = 0
        '
        'JalnorexLabel7
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.JalnorexLabel7.Appearance = Appearance2
        Me.JalnorexLabel7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel7.JustifyFull = True
        Me.JalnorexLabel7.Location = New System.Drawing.Point(8, 128)
        Me.JalnorexLabel7.Name = "JalnorexLabel7"
        Me.JalnorexLabel7.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel7.TabIndex = 7
        Me.JalnorexLabel7.Text = "振込日："
        '
        'JalnorexLabel19
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.JalnorexLabel19.Appearance = Appearance3
        Me.JalnorexLabel19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel19.JustifyFull = True
        Me.JalnorexLabel19.Location = New System.Drawing.Point(8, 96)
        Me.JalnorexLabel19.Name = "JalnorexLabel19"
        Me.JalnorexLabel19.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel19.TabIndex = 5
        Me.JalnorexLabel19.Text = "会社番号："
        '
        'JalnorexLabel26
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.JalnorexLabel26.Appearance = Appearance4
        Me.JalnorexLabel26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel26.JustifyFull = True
        Me.JalnorexLabel26.Location = New System.Drawing.Point(8, 64)
        Me.JalnorexLabel26.Name = "JalnorexLabel26"
        Me.JalnorexLabel26.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel26.TabIndex = 2
        Me.JalnorexLabel26.Text = "口座番号："
        '
        'cboGinkou
        '
        Me.cboGinkou.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboGinkou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGinkou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboGinkou.Location = New System.Drawing.Point(104, 32)
        Me.cboGinkou.MaxDropDownItems = 20
        Me.cboGinkou.Name = "cboGinkou"
        Me.cboGinkou.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboGinkou.Size = New System.Drawing.Size(360, 24)
        Me.cboGinkou.TabIndex = 1
        Me.cboGinkou.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboGinkou.Value = ""
        '
        'JalnorexLabel6
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.JalnorexLabel6.Appearance = Appearance5
        Me.JalnorexLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel6.JustifyFull = True
        Me.JalnorexLabel6.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel6.Name = "JalnorexLabel6"
        Me.JalnorexLabel6.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel6.TabIndex = 0
        Me.JalnorexLabel6.Text = "銀行名："
        '
        'gpbformat
        '
        Me.gpbformat.Controls.Add(Me.JalnorexPanel3)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel18)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel17)
        Me.gpbformat.Controls.Add(Me.lblDataSize)
        Me.gpbformat.Controls.Add(Me.JalnorexLabel20)
        Me.gpbformat.Controls.Add(Me.JalnorexPanel4)
        Me.gpbformat.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbformat.HeaderAppearance = Appearance6
        Me.gpbformat.Location = New System.Drawing.Point(8, 472)
        Me.gpbformat.Name = "gpbformat"
        Me.gpbformat.Size = New System.Drawing.Size(496, 144)
        Me.gpbformat.TabIndex = 5
        Me.gpbformat.Text = "フォーマット"
        '
        'JalnorexPanel3
        '
        Me.JalnorexPanel3.Controls.Add(Me.optKaigyouId1)
        Me.JalnorexPanel3.Controls.Add(Me.optKaigyouId2)
        Me.JalnorexPanel3.Location = New System.Drawing.Point(312, 57)
        Me.JalnorexPanel3.Name = "JalnorexPanel3"
        Me.JalnorexPanel3.Size = New System.Drawing.Size(136, 32)
        Me.JalnorexPanel3.TabIndex = 22
        '
        'optKaigyouId1
        '
        Me.optKaigyouId1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.optKaigyouId1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouId1.Location = New System.Drawing.Point(8, 10)
        Me.optKaigyouId1.Name = "optKaigyouId1"
        Me.optKaigyouId1.Size = New System.Drawing.Size(64, 20)
        Me.optKaigyouId1.TabIndex = 18
        Me.optKaigyouId1.Text = "する"
        Me.optKaigyouId1.UseVisualStyleBackColor = False
        '
        'optKaigyouId2
        '
        Me.optKaigyouId2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.optKaigyouId2.Checked = True
        Me.optKaigyouId2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaigyouId2.Location = New System.Drawing.Point(72, 10)
        Me.optKaigyouId2.Name = "optKaigyouId2"
        Me.optKaigyouId2.Size = New System.Drawing.Size(72, 20)
        Me.optKaigyouId2.TabIndex = 21
        Me.optKaigyouId2.TabStop = True
        Me.optKaigyouId2.Text = "しない"
        Me.optKaigyouId2.UseVisualStyleBackColor = False
        '
        'JalnorexLabel18
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.JalnorexLabel18.Appearance = Appearance7
        Me.JalnorexLabel18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel18.JustifyFull = True
        Me.JalnorexLabel18.Location = New System.Drawing.Point(8, 96)
        Me.JalnorexLabel18.Name = "JalnorexLabel18"
        Me.JalnorexLabel18.Size = New System.Drawing.Size(296, 24)
        Me.JalnorexLabel18.TabIndex = 19
        Me.JalnorexLabel18.Text = "ファイルの末尾にEOF（0A）を挿入："
        '
        'JalnorexLabel17
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.JalnorexLabel17.Appearance = Appearance8
        Me.JalnorexLabel17.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel17.JustifyFull = True
        Me.JalnorexLabel17.Location = New System.Drawing.Point(8, 64)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(296, 24)
        Me.JalnorexLabel17.TabIndex = 16
        Me.JalnorexLabel17.Text = "レコードの最後に改行コード（0D0A）を挿入："
        '
        'lblDataSize
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblDataSize.Appearance = Appearance9
        Me.lblDataSize.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDataSize.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataSize.Location = New System.Drawing.Point(104, 32)
        Me.lblDataSize.Name = "lblDataSize"
        Me.lblDataSize.Size = New System.Drawing.Size(120, 24)
        Me.lblDataSize.TabIndex = 15
        Me.lblDataSize.Text = "122 (Byte)"
        '
        'JalnorexLabel20
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.JalnorexLabel20.Appearance = Appearance10
        Me.JalnorexLabel20.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel20.JustifyFull = True
        Me.JalnorexLabel20.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel20.Name = "JalnorexLabel20"
        Me.JalnorexLabel20.Size = New System.Drawing.Size(96, 24)
        Me.JalnorexLabel20.TabIndex = 14
        Me.JalnorexLabel20.Text = "レコード長：　"
        '
        'JalnorexPanel4
        '
        Me.JalnorexPanel4.Controls.Add(Me.optFile1)
        Me.JalnorexPanel4.Controls.Add(Me.optFile2)
        Me.JalnorexPanel4.Location = New System.Drawing.Point(312, 89)
        Me.JalnorexPanel4.Name = "JalnorexPanel4"
        Me.JalnorexPanel4.Size = New System.Drawing.Size(136, 32)
        Me.JalnorexPanel4.TabIndex = 23
        '
        'optFile1
        '
        Me.optFile1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.optFile1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFile1.Location = New System.Drawing.Point(8, 10)
        Me.optFile1.Name = "optFile1"
        Me.optFile1.Size = New System.Drawing.Size(64, 20)
        Me.optFile1.TabIndex = 22
        Me.optFile1.Text = "する"
        Me.optFile1.UseVisualStyleBackColor = False
        '
        'optFile2
        '
        Me.optFile2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.optFile2.Checked = True
        Me.optFile2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFile2.Location = New System.Drawing.Point(72, 10)
        Me.optFile2.Name = "optFile2"
        Me.optFile2.Size = New System.Drawing.Size(72, 20)
        Me.optFile2.TabIndex = 21
        Me.optFile2.TabStop = True
        Me.optFile2.Text = "しない"
        Me.optFile2.UseVisualStyleBackColor = False
        '
        'JalnorexLabel1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance11
        Me.JalnorexLabel1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(88, 24)
        Me.JalnorexLabel1.TabIndex = 0
        Me.JalnorexLabel1.Text = "支給月："
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.JalnorexLabel1)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance12
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 72)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(499, 80)
        Me.gpbSikyuugetu.TabIndex = 2
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(104, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 20
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(224, 24)
        Me.cboSikyuugetu.TabIndex = 5
        Me.cboSikyuugetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuugetu.Value = ""
        '
        'gpbSyuturyokuHani
        '
        Me.gpbSyuturyokuHani.Controls.Add(Me.cboSityousonTo)
        Me.gpbSyuturyokuHani.Controls.Add(Me.JalnorexLabel9)
        Me.gpbSyuturyokuHani.Controls.Add(Me.cboSityousonFrom)
        Me.gpbSyuturyokuHani.Controls.Add(Me.JalnorexLabel3)
        Me.gpbSyuturyokuHani.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance13.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuHani.HeaderAppearance = Appearance13
        Me.gpbSyuturyokuHani.Location = New System.Drawing.Point(8, 352)
        Me.gpbSyuturyokuHani.Name = "gpbSyuturyokuHani"
        Me.gpbSyuturyokuHani.Size = New System.Drawing.Size(496, 112)
        Me.gpbSyuturyokuHani.TabIndex = 4
        Me.gpbSyuturyokuHani.Text = "出力範囲"
        '
        'cboSityousonTo
        '
        Me.cboSityousonTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboSityousonTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSityousonTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSityousonTo.Location = New System.Drawing.Point(264, 56)
        Me.cboSityousonTo.MaxDropDownItems = 20
        Me.cboSityousonTo.Name = "cboSityousonTo"
        Me.cboSityousonTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSityousonTo.Size = New System.Drawing.Size(200, 24)
        Me.cboSityousonTo.TabIndex = 9
        Me.cboSityousonTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSityousonTo.Value = ""
        '
        'JalnorexLabel9
        '
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.JalnorexLabel9.Appearance = Appearance14
        Me.JalnorexLabel9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel9.Location = New System.Drawing.Point(240, 56)
        Me.JalnorexLabel9.Name = "JalnorexLabel9"
        Me.JalnorexLabel9.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel9.TabIndex = 8
        Me.JalnorexLabel9.Text = "～"
        '
        'cboSityousonFrom
        '
        Me.cboSityousonFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboSityousonFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSityousonFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSityousonFrom.Location = New System.Drawing.Point(32, 56)
        Me.cboSityousonFrom.MaxDropDownItems = 20
        Me.cboSityousonFrom.Name = "cboSityousonFrom"
        Me.cboSityousonFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSityousonFrom.Size = New System.Drawing.Size(200, 24)
        Me.cboSityousonFrom.TabIndex = 7
        Me.cboSityousonFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSityousonFrom.Value = ""
        '
        'JalnorexLabel3
        '
        Me.JalnorexLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel3.JustifyFull = True
        Me.JalnorexLabel3.Location = New System.Drawing.Point(8, 32)
        Me.JalnorexLabel3.Name = "JalnorexLabel3"
        Me.JalnorexLabel3.Size = New System.Drawing.Size(120, 24)
        Me.JalnorexLabel3.TabIndex = 6
        Me.JalnorexLabel3.Text = "市町村コード："
        '
        'txtDataSize
        '
        Me.txtDataSize.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtDataSize.Location = New System.Drawing.Point(256, 24)
        Me.txtDataSize.Name = "txtDataSize"
        Me.txtDataSize.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtDataSize.Size = New System.Drawing.Size(72, 24)
        Me.txtDataSize.TabIndex = 15
        Me.txtDataSize.Text = "JalnorexTextEditor1"
        '
        'lblJuminzeiFBData
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblJuminzeiFBData.Appearance = Appearance15
        Me.lblJuminzeiFBData.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblJuminzeiFBData.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJuminzeiFBData.Location = New System.Drawing.Point(8, 40)
        Me.lblJuminzeiFBData.Name = "lblJuminzeiFBData"
        Me.lblJuminzeiFBData.Size = New System.Drawing.Size(144, 24)
        Me.lblJuminzeiFBData.TabIndex = 304
        Me.lblJuminzeiFBData.Text = "住民税FBデータ作成"
        '
        'frmNkyJuminzeiFBData
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblJuminzeiFBData)
        Me.Controls.Add(Me.gpbSyuturyokuHani)
        Me.Controls.Add(Me.gpbformat)
        Me.Controls.Add(Me.gpbHurikomiMoto)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.Name = "frmNkyJuminzeiFBData"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Horizontal
        Me.Text = "住民税FBデータ作成"
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbHurikomiMoto, 0)
        Me.Controls.SetChildIndex(Me.gpbformat, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuHani, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.lblJuminzeiFBData, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        CType(Me.gpbHurikomiMoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHurikomiMoto.ResumeLayout(False)
        CType(Me.txtKaisyaNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKouzaBangouNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKouzaBangouSyubetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGinkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbformat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbformat.ResumeLayout(False)
        Me.JalnorexPanel3.ResumeLayout(False)
        Me.JalnorexPanel4.ResumeLayout(False)
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuHani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuHani.ResumeLayout(False)
        CType(Me.cboSityousonTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSityousonFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDataSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents JalnorexLabel6 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel26 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel1 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel19 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel9 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel3 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel7 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbHurikomiMoto As Framework.UI.JalnorexGroupBox
    Friend WithEvents dteHurikomiBi As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents cboGinkou As Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbformat As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSikyuugetu As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSyuturyokuHani As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSityousonTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboSityousonFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKaisyaNo As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKouzaBangouNo As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKouzaBangouSyubetu As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtDataSize As Framework.UI.JalnorexTextEditor
    Friend WithEvents JalnorexLabel18 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel17 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDataSize As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel20 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexPanel3 As Framework.UI.JalnorexPanel
    Friend WithEvents optKaigyouId2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKaigyouId1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexPanel4 As Framework.UI.JalnorexPanel
    Friend WithEvents optFile2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optFile1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblJuminzeiFBData As Framework.UI.JalnorexLabel
End Class

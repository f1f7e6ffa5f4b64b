<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyNofushoOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyNofushoOutput))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbZeroOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optZeroOutput2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optZeroOutput1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbColorOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.JalnorexPictureBox2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.JalnorexPictureBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.optColorOutput2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optColorOutput1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbHaniShitei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblTsuki2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTsuki1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblOutputTsuki2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboTsuki2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.cboTsuki1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.lblOutputTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbOutputKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optKamiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShimoki = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbZeroOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbZeroOutput.SuspendLayout()
        CType(Me.gpbColorOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbColorOutput.SuspendLayout()
        CType(Me.gpbHaniShitei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHaniShitei.SuspendLayout()
        CType(Me.cboTsuki2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTsuki1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbOutputKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOutputKbn.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Enabled = False
        Me.pnlOutput.Size = New System.Drawing.Size(523, 416)
        Me.pnlOutput.TabIndex = 11
        Me.pnlOutput.Visible = False
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.TabIndex = 200
        '
        'optPreview
        '
        Me.optPreview.TabIndex = 2
        '
        'optExcel
        '
        Me.optExcel.TabIndex = 4
        '
        'optPrintOut
        '
        Me.optPrintOut.TabIndex = 1
        '
        'optPdf
        '
        Me.optPdf.TabIndex = 3
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.TabIndex = 0
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.TabIndex = 0
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        '
        'uclFunction
        '
        Me.uclFunction.F10Enabled = False
        Me.uclFunction.F11Enabled = False
        Me.uclFunction.F6Enabled = False
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbZeroOutput
        '
        Me.gpbZeroOutput.Controls.Add(Me.optZeroOutput2)
        Me.gpbZeroOutput.Controls.Add(Me.optZeroOutput1)
        Me.gpbZeroOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbZeroOutput.HeaderAppearance = Appearance6
        Me.gpbZeroOutput.Location = New System.Drawing.Point(5, 472)
        Me.gpbZeroOutput.Name = "gpbZeroOutput"
        Me.gpbZeroOutput.Size = New System.Drawing.Size(480, 56)
        Me.gpbZeroOutput.TabIndex = 103
        Me.gpbZeroOutput.Text = "0円印字区分（俸給・給料等）"
        '
        'optZeroOutput2
        '
        Me.optZeroOutput2.AutoSize = True
        Me.optZeroOutput2.Location = New System.Drawing.Point(151, 22)
        Me.optZeroOutput2.Name = "optZeroOutput2"
        Me.optZeroOutput2.Size = New System.Drawing.Size(73, 19)
        Me.optZeroOutput2.TabIndex = 1
        Me.optZeroOutput2.Text = "しない"
        Me.optZeroOutput2.UseVisualStyleBackColor = True
        '
        'optZeroOutput1
        '
        Me.optZeroOutput1.AutoSize = True
        Me.optZeroOutput1.Checked = True
        Me.optZeroOutput1.Location = New System.Drawing.Point(24, 22)
        Me.optZeroOutput1.Name = "optZeroOutput1"
        Me.optZeroOutput1.Size = New System.Drawing.Size(57, 19)
        Me.optZeroOutput1.TabIndex = 0
        Me.optZeroOutput1.TabStop = True
        Me.optZeroOutput1.Text = "する"
        Me.optZeroOutput1.UseVisualStyleBackColor = True
        '
        'gpbColorOutput
        '
        Me.gpbColorOutput.Controls.Add(Me.JalnorexPictureBox2)
        Me.gpbColorOutput.Controls.Add(Me.JalnorexPictureBox1)
        Me.gpbColorOutput.Controls.Add(Me.optColorOutput2)
        Me.gpbColorOutput.Controls.Add(Me.optColorOutput1)
        Me.gpbColorOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbColorOutput.HeaderAppearance = Appearance2
        Me.gpbColorOutput.Location = New System.Drawing.Point(5, 265)
        Me.gpbColorOutput.Name = "gpbColorOutput"
        Me.gpbColorOutput.Size = New System.Drawing.Size(480, 199)
        Me.gpbColorOutput.TabIndex = 102
        Me.gpbColorOutput.Text = "カラー出力区分"
        '
        'JalnorexPictureBox2
        '
        Me.JalnorexPictureBox2.BorderShadowColor = System.Drawing.Color.Empty
        Me.JalnorexPictureBox2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.JalnorexPictureBox2.Image = CType(resources.GetObject("JalnorexPictureBox2.Image"), Object)
        Me.JalnorexPictureBox2.Location = New System.Drawing.Point(288, 72)
        Me.JalnorexPictureBox2.Name = "JalnorexPictureBox2"
        Me.JalnorexPictureBox2.Size = New System.Drawing.Size(104, 72)
        Me.JalnorexPictureBox2.TabIndex = 10
        '
        'JalnorexPictureBox1
        '
        Me.JalnorexPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.JalnorexPictureBox1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.JalnorexPictureBox1.Image = CType(resources.GetObject("JalnorexPictureBox1.Image"), Object)
        Me.JalnorexPictureBox1.Location = New System.Drawing.Point(80, 56)
        Me.JalnorexPictureBox1.Name = "JalnorexPictureBox1"
        Me.JalnorexPictureBox1.Size = New System.Drawing.Size(88, 128)
        Me.JalnorexPictureBox1.TabIndex = 9
        '
        'optColorOutput2
        '
        Me.optColorOutput2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optColorOutput2.Location = New System.Drawing.Point(264, 24)
        Me.optColorOutput2.Name = "optColorOutput2"
        Me.optColorOutput2.Size = New System.Drawing.Size(184, 24)
        Me.optColorOutput2.TabIndex = 2
        Me.optColorOutput2.Text = "白黒（Ａ４横白紙）"
        '
        'optColorOutput1
        '
        Me.optColorOutput1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optColorOutput1.Location = New System.Drawing.Point(24, 24)
        Me.optColorOutput1.Name = "optColorOutput1"
        Me.optColorOutput1.Size = New System.Drawing.Size(216, 24)
        Me.optColorOutput1.TabIndex = 1
        Me.optColorOutput1.Text = "カラー（納付書白紙【Ｂ４】）"
        '
        'gpbHaniShitei
        '
        Me.gpbHaniShitei.Controls.Add(Me.lblTsuki2)
        Me.gpbHaniShitei.Controls.Add(Me.lblTsuki1)
        Me.gpbHaniShitei.Controls.Add(Me.lblOutputTsuki2)
        Me.gpbHaniShitei.Controls.Add(Me.cboTsuki2)
        Me.gpbHaniShitei.Controls.Add(Me.cboTsuki1)
        Me.gpbHaniShitei.Controls.Add(Me.lblOutputTsuki)
        Me.gpbHaniShitei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbHaniShitei.HeaderAppearance = Appearance14
        Me.gpbHaniShitei.Location = New System.Drawing.Point(5, 200)
        Me.gpbHaniShitei.Name = "gpbHaniShitei"
        Me.gpbHaniShitei.Size = New System.Drawing.Size(480, 56)
        Me.gpbHaniShitei.TabIndex = 101
        Me.gpbHaniShitei.Text = "範囲指定"
        '
        'lblTsuki2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblTsuki2.Appearance = Appearance8
        Me.lblTsuki2.Location = New System.Drawing.Point(374, 24)
        Me.lblTsuki2.Name = "lblTsuki2"
        Me.lblTsuki2.Size = New System.Drawing.Size(72, 23)
        Me.lblTsuki2.TabIndex = 10
        Me.lblTsuki2.Text = "月分"
        '
        'lblTsuki1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblTsuki1.Appearance = Appearance5
        Me.lblTsuki1.Location = New System.Drawing.Point(199, 24)
        Me.lblTsuki1.Name = "lblTsuki1"
        Me.lblTsuki1.Size = New System.Drawing.Size(54, 23)
        Me.lblTsuki1.TabIndex = 9
        Me.lblTsuki1.Text = "月分"
        '
        'lblOutputTsuki2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblOutputTsuki2.Appearance = Appearance3
        Me.lblOutputTsuki2.Location = New System.Drawing.Point(253, 24)
        Me.lblOutputTsuki2.Name = "lblOutputTsuki2"
        Me.lblOutputTsuki2.Size = New System.Drawing.Size(24, 23)
        Me.lblOutputTsuki2.TabIndex = 6
        Me.lblOutputTsuki2.Text = "～"
        '
        'cboTsuki2
        '
        Me.cboTsuki2.ControlEffect = GrapeCity.Win.Input.ControlEffect.ThemeAero
        Me.cboTsuki2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTsuki2.Format = New GrapeCity.Win.Input.MaskFormat("\W{0,3}", "", "")
        Me.cboTsuki2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboTsuki2.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "1", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "2", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "3", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "4", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "5", Nothing, "5", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "6", Nothing, "6", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "7", Nothing, "7", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "8", "", "8", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "9", Nothing, "9", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "10", Nothing, "10", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "11", Nothing, "11", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "12", Nothing, "12", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboTsuki2.Location = New System.Drawing.Point(310, 24)
        Me.cboTsuki2.MaxLength = 2
        Me.cboTsuki2.MenuCenterEnabled = True
        Me.cboTsuki2.MenuLeftEnabled = True
        Me.cboTsuki2.MenuRightEnabled = True
        Me.cboTsuki2.Name = "cboTsuki2"
        Me.cboTsuki2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboTsuki2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboTsuki2.Size = New System.Drawing.Size(60, 20)
        Me.cboTsuki2.TabIndex = 8
        Me.cboTsuki2.Value = ""
        '
        'cboTsuki1
        '
        Me.cboTsuki1.ControlEffect = GrapeCity.Win.Input.ControlEffect.ThemeAero
        Me.cboTsuki1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTsuki1.Format = New GrapeCity.Win.Input.MaskFormat("\W{0,3}", "", "")
        Me.cboTsuki1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboTsuki1.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "1", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "2", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "3", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "4", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "5", Nothing, "5", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "6", Nothing, "6", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "7", Nothing, "7", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "8", Nothing, "8", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "9", Nothing, "9", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "10", Nothing, "10", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "11", Nothing, "11", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "12", Nothing, "12", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboTsuki1.Location = New System.Drawing.Point(136, 24)
        Me.cboTsuki1.MaxLength = 2
        Me.cboTsuki1.MenuCenterEnabled = True
        Me.cboTsuki1.MenuLeftEnabled = True
        Me.cboTsuki1.MenuRightEnabled = True
        Me.cboTsuki1.Name = "cboTsuki1"
        Me.cboTsuki1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboTsuki1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboTsuki1.Size = New System.Drawing.Size(60, 20)
        Me.cboTsuki1.TabIndex = 7
        Me.cboTsuki1.Value = ""
        '
        'lblOutputTsuki
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblOutputTsuki.Appearance = Appearance1
        Me.lblOutputTsuki.Location = New System.Drawing.Point(24, 24)
        Me.lblOutputTsuki.Name = "lblOutputTsuki"
        Me.lblOutputTsuki.Size = New System.Drawing.Size(100, 23)
        Me.lblOutputTsuki.TabIndex = 0
        Me.lblOutputTsuki.Text = "出力月"
        '
        'gpbOutputKbn
        '
        Me.gpbOutputKbn.Controls.Add(Me.optKamiki)
        Me.gpbOutputKbn.Controls.Add(Me.optShimoki)
        Me.gpbOutputKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbOutputKbn.HeaderAppearance = Appearance4
        Me.gpbOutputKbn.Location = New System.Drawing.Point(5, 200)
        Me.gpbOutputKbn.Name = "gpbOutputKbn"
        Me.gpbOutputKbn.Size = New System.Drawing.Size(480, 56)
        Me.gpbOutputKbn.TabIndex = 100
        Me.gpbOutputKbn.Text = "出力区分"
        '
        'optKamiki
        '
        Me.optKamiki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKamiki.Location = New System.Drawing.Point(24, 24)
        Me.optKamiki.Name = "optKamiki"
        Me.optKamiki.Size = New System.Drawing.Size(64, 24)
        Me.optKamiki.TabIndex = 1
        Me.optKamiki.TabStop = True
        Me.optKamiki.Text = "上期分"
        '
        'optShimoki
        '
        Me.optShimoki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShimoki.Location = New System.Drawing.Point(152, 24)
        Me.optShimoki.Name = "optShimoki"
        Me.optShimoki.Size = New System.Drawing.Size(72, 24)
        Me.optShimoki.TabIndex = 2
        Me.optShimoki.Text = "下期分"
        '
        'frmNkyNofushoOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbOutputKbn)
        Me.Controls.Add(Me.gpbHaniShitei)
        Me.Controls.Add(Me.gpbZeroOutput)
        Me.Controls.Add(Me.gpbColorOutput)
        Me.Name = "frmNkyNofushoOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Left
        Me.Text = "納付書出力"
        Me.Controls.SetChildIndex(Me.gpbColorOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbZeroOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbHaniShitei, 0)
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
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
        Me.Controls.SetChildIndex(Me.gpbOutputKbn, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbZeroOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbZeroOutput.ResumeLayout(False)
        Me.gpbZeroOutput.PerformLayout()
        CType(Me.gpbColorOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbColorOutput.ResumeLayout(False)
        CType(Me.gpbHaniShitei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHaniShitei.ResumeLayout(False)
        CType(Me.cboTsuki2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTsuki1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbOutputKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOutputKbn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbZeroOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optZeroOutput2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZeroOutput1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbColorOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexPictureBox2 As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents JalnorexPictureBox1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents optColorOutput2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optColorOutput1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbHaniShitei As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblTsuki2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTsuki1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblOutputTsuki2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboTsuki2 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboTsuki1 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblOutputTsuki As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbOutputKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optKamiki As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShimoki As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyOfficeStationOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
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
        Me.lblMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFromat = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optFormat1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optFormat2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.txtKyuyoMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShoyoKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.gpbOutputTarget = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblJigyoshoNameKome = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optTargetChoice3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTargetChoice2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTargetChoice1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbAttention = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnOutputAttentionDisplay = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnInputAttentionDisplay = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblimportAttention = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblExportAttention = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOutputComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.txtKyuyoMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbOutputTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOutputTarget.SuspendLayout()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbAttention, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbAttention.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Location = New System.Drawing.Point(478, 97)
        Me.pnlOutput.Size = New System.Drawing.Size(526, 532)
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
        Me.uclFunction.F6Enabled = False
        Me.uclFunction.F7KeyText = ""
        Me.uclFunction.F8KeyText = ""
        Me.uclFunction.F9KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'lblMonth
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMonth.Appearance = Appearance1
        Me.lblMonth.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.JustifyFull = True
        Me.lblMonth.Location = New System.Drawing.Point(207, 37)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(48, 24)
        Me.lblMonth.TabIndex = 1714
        Me.lblMonth.Text = "月"
        '
        'lblKai
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKai.Appearance = Appearance2
        Me.lblKai.BackColorInternal = System.Drawing.Color.FromArgb(237, 242, 242)
        Me.lblKai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKai.JustifyFull = True
        Me.lblKai.Location = New System.Drawing.Point(207, 71)
        Me.lblKai.Name = "lblKai"
        Me.lblKai.Size = New System.Drawing.Size(48, 24)
        Me.lblKai.TabIndex = 1717
        Me.lblKai.Text = "回"
        '
        'lblFromat
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblFromat.Appearance = Appearance3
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
        Appearance4.TextVAlignAsString = "Middle"
        Me.JalnorexLabel18.Appearance = Appearance4
        Me.JalnorexLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.JalnorexLabel18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel18.Location = New System.Drawing.Point(208, 8)
        Me.JalnorexLabel18.Name = "JalnorexLabel18"
        Me.JalnorexLabel18.Size = New System.Drawing.Size(8, 24)
        Me.JalnorexLabel18.TabIndex = 1719
        Me.JalnorexLabel18.Text = "："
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
        'txtKyuyoMonth
        '
        Me.txtKyuyoMonth.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKyuyoMonth.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKyuyoMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoMonth.Format = "9"
        Me.txtKyuyoMonth.Location = New System.Drawing.Point(159, 36)
        Me.txtKyuyoMonth.MaxLength = 2
        Me.txtKyuyoMonth.Name = "txtKyuyoMonth"
        Me.txtKyuyoMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoMonth.Size = New System.Drawing.Size(40, 24)
        Me.txtKyuyoMonth.TabIndex = 4
        Me.txtKyuyoMonth.TextHAlign = CType(1, GrapeCity.Win.Input.AlignHorizontal)
        Me.txtKyuyoMonth.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtShoyoKai
        '
        Me.txtShoyoKai.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShoyoKai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShoyoKai.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoKai.Format = "9"
        Me.txtShoyoKai.Location = New System.Drawing.Point(159, 71)
        Me.txtShoyoKai.MaxLength = 1
        Me.txtShoyoKai.Name = "txtShoyoKai"
        Me.txtShoyoKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoKai.Size = New System.Drawing.Size(40, 24)
        Me.txtShoyoKai.TabIndex = 5
        Me.txtShoyoKai.TextHAlign = CType(1, GrapeCity.Win.Input.AlignHorizontal)
        Me.txtShoyoKai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'gpbOutputTarget
        '
        Me.gpbOutputTarget.Controls.Add(Me.lblJigyoshoNameKome)
        Me.gpbOutputTarget.Controls.Add(Me.txtJigyoshoName)
        Me.gpbOutputTarget.Controls.Add(Me.lblJigyoshoName)
        Me.gpbOutputTarget.Controls.Add(Me.optTargetChoice3)
        Me.gpbOutputTarget.Controls.Add(Me.optTargetChoice2)
        Me.gpbOutputTarget.Controls.Add(Me.optTargetChoice1)
        Me.gpbOutputTarget.Controls.Add(Me.lblMonth)
        Me.gpbOutputTarget.Controls.Add(Me.lblKai)
        Me.gpbOutputTarget.Controls.Add(Me.txtKyuyoMonth)
        Me.gpbOutputTarget.Controls.Add(Me.txtShoyoKai)
        Me.gpbOutputTarget.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbOutputTarget.HeaderAppearance = Appearance5
        Me.gpbOutputTarget.Location = New System.Drawing.Point(9, 97)
        Me.gpbOutputTarget.Name = "gpbOutputTarget"
        Me.gpbOutputTarget.Size = New System.Drawing.Size(451, 156)
        Me.gpbOutputTarget.TabIndex = 18
        Me.gpbOutputTarget.Text = "出力対象"
        '
        'lblJigyoshoNameKome
        '
        Appearance6.ForeColor = System.Drawing.Color.Red
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblJigyoshoNameKome.Appearance = Appearance6
        Me.lblJigyoshoNameKome.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJigyoshoNameKome.Location = New System.Drawing.Point(233, 67)
        Me.lblJigyoshoNameKome.Name = "lblJigyoshoNameKome"
        Me.lblJigyoshoNameKome.Size = New System.Drawing.Size(208, 45)
        Me.lblJigyoshoNameKome.TabIndex = 10010
        Me.lblJigyoshoNameKome.Text = "※オフィスステーションで登録している" & vbCrLf & "　 事業所名と同一名称ではない場合" & vbCrLf & "　 取込時にエラーとなります。"
        Me.lblJigyoshoNameKome.Visible = False
        '
        'txtJigyoshoName
        '
        Me.txtJigyoshoName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtJigyoshoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoshoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtJigyoshoName.Location = New System.Drawing.Point(230, 36)
        Me.txtJigyoshoName.MaxLength = 40
        Me.txtJigyoshoName.Name = "txtJigyoshoName"
        Me.txtJigyoshoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJigyoshoName.Size = New System.Drawing.Size(211, 24)
        Me.txtJigyoshoName.TabIndex = 10009
        Me.txtJigyoshoName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtJigyoshoName.Visible = False
        '
        'lblJigyoshoName
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblJigyoshoName.Appearance = Appearance7
        Me.lblJigyoshoName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.lblJigyoshoName.Location = New System.Drawing.Point(225, 15)
        Me.lblJigyoshoName.Name = "lblJigyoshoName"
        Me.lblJigyoshoName.Size = New System.Drawing.Size(87, 19)
        Me.lblJigyoshoName.TabIndex = 10008
        Me.lblJigyoshoName.Text = "事業所名　："
        Me.lblJigyoshoName.Visible = False
        '
        'optTargetChoice3
        '
        Me.optTargetChoice3.AutoSize = True
        Me.optTargetChoice3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTargetChoice3.Location = New System.Drawing.Point(39, 73)
        Me.optTargetChoice3.Name = "optTargetChoice3"
        Me.optTargetChoice3.Size = New System.Drawing.Size(100, 19)
        Me.optTargetChoice3.TabIndex = 2
        Me.optTargetChoice3.Text = "賞与支給回"
        Me.optTargetChoice3.UseVisualStyleBackColor = True
        '
        'optTargetChoice2
        '
        Me.optTargetChoice2.AutoSize = True
        Me.optTargetChoice2.Checked = True
        Me.optTargetChoice2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTargetChoice2.Location = New System.Drawing.Point(39, 38)
        Me.optTargetChoice2.Name = "optTargetChoice2"
        Me.optTargetChoice2.Size = New System.Drawing.Size(100, 19)
        Me.optTargetChoice2.TabIndex = 1
        Me.optTargetChoice2.TabStop = True
        Me.optTargetChoice2.Text = "給与支給月"
        Me.optTargetChoice2.UseVisualStyleBackColor = True
        '
        'optTargetChoice1
        '
        Me.optTargetChoice1.AutoSize = True
        Me.optTargetChoice1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTargetChoice1.Location = New System.Drawing.Point(39, 110)
        Me.optTargetChoice1.Name = "optTargetChoice1"
        Me.optTargetChoice1.Size = New System.Drawing.Size(180, 19)
        Me.optTargetChoice1.TabIndex = 3
        Me.optTargetChoice1.Text = "従業員データ（社員情報）"
        Me.optTargetChoice1.UseVisualStyleBackColor = True
        '
        'gpbAttention
        '
        Me.gpbAttention.Controls.Add(Me.btnOutputAttentionDisplay)
        Me.gpbAttention.Controls.Add(Me.btnInputAttentionDisplay)
        Me.gpbAttention.Controls.Add(Me.lblimportAttention)
        Me.gpbAttention.Controls.Add(Me.JalnorexLine2)
        Me.gpbAttention.Controls.Add(Me.lblExportAttention)
        Me.gpbAttention.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance8.ForeColor = System.Drawing.Color.Blue
        Me.gpbAttention.HeaderAppearance = Appearance8
        Me.gpbAttention.Location = New System.Drawing.Point(9, 256)
        Me.gpbAttention.Name = "gpbAttention"
        Me.gpbAttention.Size = New System.Drawing.Size(451, 361)
        Me.gpbAttention.TabIndex = 100
        Me.gpbAttention.Text = "ご注意"
        '
        'btnOutputAttentionDisplay
        '
        Me.btnOutputAttentionDisplay.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOutputAttentionDisplay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOutputAttentionDisplay.Location = New System.Drawing.Point(326, 150)
        Me.btnOutputAttentionDisplay.Name = "btnOutputAttentionDisplay"
        Me.btnOutputAttentionDisplay.Size = New System.Drawing.Size(115, 52)
        Me.btnOutputAttentionDisplay.TabIndex = 6
        Me.btnOutputAttentionDisplay.Text = "出力に関する" & vbCrLf & "各注意事項の" & vbCrLf & "詳細はこちら"
        Me.btnOutputAttentionDisplay.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnInputAttentionDisplay
        '
        Me.btnInputAttentionDisplay.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnInputAttentionDisplay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInputAttentionDisplay.Location = New System.Drawing.Point(328, 298)
        Me.btnInputAttentionDisplay.Name = "btnInputAttentionDisplay"
        Me.btnInputAttentionDisplay.Size = New System.Drawing.Size(115, 52)
        Me.btnInputAttentionDisplay.TabIndex = 7
        Me.btnInputAttentionDisplay.Text = "取込に関する" & vbCrLf & "各注意事項の" & vbCrLf & "詳細はこちら"
        Me.btnInputAttentionDisplay.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblimportAttention
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblimportAttention.Appearance = Appearance9
        Me.lblimportAttention.AutoSize = True
        Me.lblimportAttention.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblimportAttention.Location = New System.Drawing.Point(7, 214)
        Me.lblimportAttention.Name = "lblimportAttention"
        Me.lblimportAttention.Size = New System.Drawing.Size(319, 107)
        Me.lblimportAttention.TabIndex = 10007
        Me.lblimportAttention.Text = "■出力データ取込時の主な注意事項" & vbCrLf & "　・給与データ取込時について" & vbCrLf & "　・従業員データの取込について" & vbCrLf & "　・マイナンバーの取り扱いについて" & vbCrLf & "　・給与明細/賞与明細の出力について" & vbCrLf & "　・ｵﾌｨｽｽﾃｰｼｮﾝで再入力が必要な項目について" & vbCrLf & "　・電子申請時の給与データ取込の設定値について"
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.LineType = CType(1, Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes)
        Me.JalnorexLine2.Location = New System.Drawing.Point(15, 205)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(428, 1)
        Me.JalnorexLine2.TabIndex = 10006
        Me.JalnorexLine2.TabStop = False
        '
        'lblExportAttention
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblExportAttention.Appearance = Appearance10
        Me.lblExportAttention.AutoSize = True
        Me.lblExportAttention.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExportAttention.Location = New System.Drawing.Point(7, 23)
        Me.lblExportAttention.Name = "lblExportAttention"
        Me.lblExportAttention.Size = New System.Drawing.Size(407, 122)
        Me.lblExportAttention.TabIndex = 10002
        Me.lblExportAttention.Text = "■データ出力前の主な注意事項（事前準備等）" & vbCrLf & "　・従業員情報の取込について" & vbCrLf & "　・算定基礎届/月額変更届申請時の従業員データ出力について" & vbCrLf & "　・従業員番号について" & vbCrLf & "　・従業員氏名の設定について" & vbCrLf & "　・出力指定について" & vbCrLf & "　・出力する月数" & vbCrLf & "　・正社員/パート等で給与日が異なる社員を電子申請する場合"
        '
        'lblOutputComment
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblOutputComment.Appearance = Appearance11
        Me.lblOutputComment.AutoSize = True
        Me.lblOutputComment.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutputComment.Location = New System.Drawing.Point(11, 48)
        Me.lblOutputComment.Name = "lblOutputComment"
        Me.lblOutputComment.Size = New System.Drawing.Size(463, 32)
        Me.lblOutputComment.TabIndex = 10003
        Me.lblOutputComment.Text = "登録済みの従業員データ、給与明細、賞与明細をxlsx形式で出力します。" & vbCrLf & "処理を開始する場合、[F１０：開始]を押下してください。"
        '
        'frmNkyOfficeStationOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbOutputTarget)
        Me.Controls.Add(Me.lblOutputComment)
        Me.Controls.Add(Me.gpbAttention)
        Me.Name = "frmNkyOfficeStationOutput"
        Me.OutputOrderDirection = CType(1, Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.Text = "【電子申請】オフィスステーション取込データ出力"
        Me.Controls.SetChildIndex(Me.gpbAttention, 0)
        Me.Controls.SetChildIndex(Me.lblOutputComment, 0)
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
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
        Me.Controls.SetChildIndex(Me.gpbOutputTarget, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.txtKyuyoMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbOutputTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOutputTarget.ResumeLayout(False)
        Me.gpbOutputTarget.PerformLayout()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbAttention, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbAttention.ResumeLayout(False)
        Me.gpbAttention.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents JalnorexLabel18 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFromat As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optFormat1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optFormat2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents txtKyuyoMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShoyoKai As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents gpbOutputTarget As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbAttention As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optTargetChoice3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optTargetChoice2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optTargetChoice1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblExportAttention As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnInputAttentionDisplay As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnOutputAttentionDisplay As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblimportAttention As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLine2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents txtJigyoshoName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblJigyoshoName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblJigyoshoNameKome As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblOutputComment As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

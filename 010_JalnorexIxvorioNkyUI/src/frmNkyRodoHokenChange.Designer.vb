<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyRodoHokenChange
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShikyuTsukiKaiTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShikyuTsukiKaiColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShikyuTsukiKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainNameColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainNameTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.pnlKoyoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.optKoyoHokenKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKoyoHokenKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblKoyoHokenColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoyoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.pnlRodoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.cboRodoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.lblRodoHokenColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblRodoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexPanel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.optRosaiHokenKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optRosaiHokenKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblRosaiHokenColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblRosaiHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblChuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnClose = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKoyoHoken.SuspendLayout()
        Me.pnlRodoHoken.SuspendLayout()
        CType(Me.cboRodoHoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTitle.Appearance = Appearance1
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(17, 27)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(99, 23)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "労働保険情報"
        '
        'lblShikyuTsukiKaiTitle
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblShikyuTsukiKaiTitle.Appearance = Appearance9
        Me.lblShikyuTsukiKaiTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsukiKaiTitle.JustifyFull = True
        Me.lblShikyuTsukiKaiTitle.Location = New System.Drawing.Point(16, 61)
        Me.lblShikyuTsukiKaiTitle.Name = "lblShikyuTsukiKaiTitle"
        Me.lblShikyuTsukiKaiTitle.Size = New System.Drawing.Size(95, 23)
        Me.lblShikyuTsukiKaiTitle.TabIndex = 1
        '
        'lblShikyuTsukiKaiColon
        '
        Me.lblShikyuTsukiKaiColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsukiKaiColon.Location = New System.Drawing.Point(117, 63)
        Me.lblShikyuTsukiKaiColon.Name = "lblShikyuTsukiKaiColon"
        Me.lblShikyuTsukiKaiColon.Size = New System.Drawing.Size(15, 23)
        Me.lblShikyuTsukiKaiColon.TabIndex = 2
        Me.lblShikyuTsukiKaiColon.Text = ":"
        '
        'lblShikyuTsukiKai
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblShikyuTsukiKai.Appearance = Appearance39
        Me.lblShikyuTsukiKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsukiKai.Location = New System.Drawing.Point(138, 60)
        Me.lblShikyuTsukiKai.Name = "lblShikyuTsukiKai"
        Me.lblShikyuTsukiKai.Size = New System.Drawing.Size(41, 24)
        Me.lblShikyuTsukiKai.TabIndex = 3
        '
        'lblShainName
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance42
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(201, 91)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 6
        '
        'lblShainNameColon
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblShainNameColon.Appearance = Appearance44
        Me.lblShainNameColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainNameColon.Location = New System.Drawing.Point(117, 90)
        Me.lblShainNameColon.Name = "lblShainNameColon"
        Me.lblShainNameColon.Size = New System.Drawing.Size(15, 23)
        Me.lblShainNameColon.TabIndex = 5
        Me.lblShainNameColon.Text = ":"
        '
        'lblShainNameTitle
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblShainNameTitle.Appearance = Appearance43
        Me.lblShainNameTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainNameTitle.JustifyFull = True
        Me.lblShainNameTitle.Location = New System.Drawing.Point(16, 90)
        Me.lblShainNameTitle.Name = "lblShainNameTitle"
        Me.lblShainNameTitle.Size = New System.Drawing.Size(95, 23)
        Me.lblShainNameTitle.TabIndex = 4
        Me.lblShainNameTitle.Text = "社員"
        '
        'txtShainCode
        '
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(135, 91)
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.ReadOnly = True
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.SelectNext, GrapeCity.Win.Input.KeyActions.SelectPrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(60, 24)
        Me.txtShainCode.TabIndex = 7
        Me.txtShainCode.TabStop = False
        Me.txtShainCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'pnlKoyoHoken
        '
        Me.pnlKoyoHoken.Controls.Add(Me.optKoyoHokenKbn2)
        Me.pnlKoyoHoken.Controls.Add(Me.optKoyoHokenKbn1)
        Me.pnlKoyoHoken.Controls.Add(Me.lblKoyoHokenColon)
        Me.pnlKoyoHoken.Controls.Add(Me.lblKoyoHoken)
        Me.pnlKoyoHoken.Location = New System.Drawing.Point(12, 148)
        Me.pnlKoyoHoken.Name = "pnlKoyoHoken"
        Me.pnlKoyoHoken.Size = New System.Drawing.Size(416, 40)
        Me.pnlKoyoHoken.TabIndex = 0
        '
        'optKoyoHokenKbn2
        '
        Me.optKoyoHokenKbn2.AutoSize = True
        Me.optKoyoHokenKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKoyoHokenKbn2.Location = New System.Drawing.Point(228, 10)
        Me.optKoyoHokenKbn2.Name = "optKoyoHokenKbn2"
        Me.optKoyoHokenKbn2.Size = New System.Drawing.Size(153, 19)
        Me.optKoyoHokenKbn2.TabIndex = 1
        Me.optKoyoHokenKbn2.Text = "被保険者ではない"
        Me.optKoyoHokenKbn2.UseVisualStyleBackColor = True
        '
        'optKoyoHokenKbn1
        '
        Me.optKoyoHokenKbn1.AutoSize = True
        Me.optKoyoHokenKbn1.Checked = True
        Me.optKoyoHokenKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKoyoHokenKbn1.Location = New System.Drawing.Point(123, 10)
        Me.optKoyoHokenKbn1.Name = "optKoyoHokenKbn1"
        Me.optKoyoHokenKbn1.Size = New System.Drawing.Size(89, 19)
        Me.optKoyoHokenKbn1.TabIndex = 0
        Me.optKoyoHokenKbn1.TabStop = True
        Me.optKoyoHokenKbn1.Text = "被保険者"
        Me.optKoyoHokenKbn1.UseVisualStyleBackColor = True
        '
        'lblKoyoHokenColon
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblKoyoHokenColon.Appearance = Appearance45
        Me.lblKoyoHokenColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoHokenColon.Location = New System.Drawing.Point(100, 8)
        Me.lblKoyoHokenColon.Name = "lblKoyoHokenColon"
        Me.lblKoyoHokenColon.Size = New System.Drawing.Size(15, 23)
        Me.lblKoyoHokenColon.TabIndex = 7
        Me.lblKoyoHokenColon.Text = ":"
        '
        'lblKoyoHoken
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblKoyoHoken.Appearance = Appearance46
        Me.lblKoyoHoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoHoken.JustifyFull = True
        Me.lblKoyoHoken.Location = New System.Drawing.Point(4, 8)
        Me.lblKoyoHoken.Name = "lblKoyoHoken"
        Me.lblKoyoHoken.Size = New System.Drawing.Size(95, 23)
        Me.lblKoyoHoken.TabIndex = 6
        Me.lblKoyoHoken.Text = "雇用保険区分"
        '
        'pnlRodoHoken
        '
        Me.pnlRodoHoken.Controls.Add(Me.cboRodoHoken)
        Me.pnlRodoHoken.Controls.Add(Me.lblRodoHokenColon)
        Me.pnlRodoHoken.Controls.Add(Me.lblRodoHoken)
        Me.pnlRodoHoken.Location = New System.Drawing.Point(12, 194)
        Me.pnlRodoHoken.Name = "pnlRodoHoken"
        Me.pnlRodoHoken.Size = New System.Drawing.Size(416, 40)
        Me.pnlRodoHoken.TabIndex = 1
        '
        'cboRodoHoken
        '
        Me.cboRodoHoken.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRodoHoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboRodoHoken.IntegralHeight = False
        Me.cboRodoHoken.Location = New System.Drawing.Point(123, 8)
        Me.cboRodoHoken.Name = "cboRodoHoken"
        Me.cboRodoHoken.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.SelectNext, GrapeCity.Win.Input.KeyActions.SelectPrevious})
        Me.cboRodoHoken.Size = New System.Drawing.Size(109, 24)
        Me.cboRodoHoken.TabIndex = 0
        Me.cboRodoHoken.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboRodoHoken.Value = ""
        '
        'lblRodoHokenColon
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblRodoHokenColon.Appearance = Appearance3
        Me.lblRodoHokenColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRodoHokenColon.Location = New System.Drawing.Point(101, 8)
        Me.lblRodoHokenColon.Name = "lblRodoHokenColon"
        Me.lblRodoHokenColon.Size = New System.Drawing.Size(15, 23)
        Me.lblRodoHokenColon.TabIndex = 9
        Me.lblRodoHokenColon.Text = ":"
        '
        'lblRodoHoken
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblRodoHoken.Appearance = Appearance4
        Me.lblRodoHoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRodoHoken.JustifyFull = True
        Me.lblRodoHoken.Location = New System.Drawing.Point(4, 8)
        Me.lblRodoHoken.Name = "lblRodoHoken"
        Me.lblRodoHoken.Size = New System.Drawing.Size(95, 23)
        Me.lblRodoHoken.TabIndex = 8
        Me.lblRodoHoken.Text = "労働保険区分"
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Controls.Add(Me.optRosaiHokenKbn2)
        Me.JalnorexPanel1.Controls.Add(Me.optRosaiHokenKbn1)
        Me.JalnorexPanel1.Controls.Add(Me.lblRosaiHokenColon)
        Me.JalnorexPanel1.Controls.Add(Me.lblRosaiHoken)
        Me.JalnorexPanel1.Location = New System.Drawing.Point(12, 240)
        Me.JalnorexPanel1.Name = "JalnorexPanel1"
        Me.JalnorexPanel1.Size = New System.Drawing.Size(416, 40)
        Me.JalnorexPanel1.TabIndex = 2
        '
        'optRosaiHokenKbn2
        '
        Me.optRosaiHokenKbn2.AutoSize = True
        Me.optRosaiHokenKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRosaiHokenKbn2.Location = New System.Drawing.Point(228, 11)
        Me.optRosaiHokenKbn2.Name = "optRosaiHokenKbn2"
        Me.optRosaiHokenKbn2.Size = New System.Drawing.Size(89, 19)
        Me.optRosaiHokenKbn2.TabIndex = 1
        Me.optRosaiHokenKbn2.Text = "非対象者"
        Me.optRosaiHokenKbn2.UseVisualStyleBackColor = True
        '
        'optRosaiHokenKbn1
        '
        Me.optRosaiHokenKbn1.AutoSize = True
        Me.optRosaiHokenKbn1.Checked = True
        Me.optRosaiHokenKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRosaiHokenKbn1.Location = New System.Drawing.Point(123, 11)
        Me.optRosaiHokenKbn1.Name = "optRosaiHokenKbn1"
        Me.optRosaiHokenKbn1.Size = New System.Drawing.Size(73, 19)
        Me.optRosaiHokenKbn1.TabIndex = 0
        Me.optRosaiHokenKbn1.TabStop = True
        Me.optRosaiHokenKbn1.Text = "対象者"
        Me.optRosaiHokenKbn1.UseVisualStyleBackColor = True
        '
        'lblRosaiHokenColon
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblRosaiHokenColon.Appearance = Appearance2
        Me.lblRosaiHokenColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRosaiHokenColon.Location = New System.Drawing.Point(100, 9)
        Me.lblRosaiHokenColon.Name = "lblRosaiHokenColon"
        Me.lblRosaiHokenColon.Size = New System.Drawing.Size(15, 23)
        Me.lblRosaiHokenColon.TabIndex = 7
        Me.lblRosaiHokenColon.Text = ":"
        '
        'lblRosaiHoken
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblRosaiHoken.Appearance = Appearance5
        Me.lblRosaiHoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRosaiHoken.JustifyFull = True
        Me.lblRosaiHoken.Location = New System.Drawing.Point(4, 8)
        Me.lblRosaiHoken.Name = "lblRosaiHoken"
        Me.lblRosaiHoken.Size = New System.Drawing.Size(95, 23)
        Me.lblRosaiHoken.TabIndex = 6
        Me.lblRosaiHoken.Text = "労災保険区分"
        '
        'lblChuki
        '
        Appearance47.ForeColor = System.Drawing.Color.Red
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblChuki.Appearance = Appearance47
        Me.lblChuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChuki.Location = New System.Drawing.Point(12, 310)
        Me.lblChuki.Name = "lblChuki"
        Me.lblChuki.Size = New System.Drawing.Size(365, 23)
        Me.lblChuki.TabIndex = 11
        Me.lblChuki.Text = "社員情報登録・訂正の社保情報は変更されません。"
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Location = New System.Drawing.Point(396, 310)
        Me.btnClose.MoveShiftEnter = True
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 36)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyRodoHokenChange
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(510, 377)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblChuki)
        Me.Controls.Add(Me.JalnorexPanel1)
        Me.Controls.Add(Me.pnlRodoHoken)
        Me.Controls.Add(Me.pnlKoyoHoken)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblShainNameColon)
        Me.Controls.Add(Me.lblShainNameTitle)
        Me.Controls.Add(Me.lblShikyuTsukiKai)
        Me.Controls.Add(Me.lblShikyuTsukiKaiColon)
        Me.Controls.Add(Me.lblShikyuTsukiKaiTitle)
        Me.Controls.Add(Me.lblTitle)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyRodoHokenChange"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "労働保険情報"
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKoyoHoken.ResumeLayout(False)
        Me.pnlKoyoHoken.PerformLayout()
        Me.pnlRodoHoken.ResumeLayout(False)
        CType(Me.cboRodoHoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.JalnorexPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuTsukiKaiTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuTsukiKaiColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuTsukiKai As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainNameColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainNameTitle As Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents pnlKoyoHoken As Framework.UI.JalnorexPanel
    Friend WithEvents optKoyoHokenKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKoyoHokenKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblKoyoHokenColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyoHoken As Framework.UI.JalnorexLabel
    Friend WithEvents pnlRodoHoken As Framework.UI.JalnorexPanel
    Friend WithEvents cboRodoHoken As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblRodoHokenColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblRodoHoken As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexPanel1 As Framework.UI.JalnorexPanel
    Friend WithEvents optRosaiHokenKbn2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optRosaiHokenKbn1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblRosaiHokenColon As Framework.UI.JalnorexLabel
    Friend WithEvents lblRosaiHoken As Framework.UI.JalnorexLabel
    Friend WithEvents lblChuki As Framework.UI.JalnorexLabel
    Friend WithEvents btnClose As Framework.UI.JalnorexButton
End Class

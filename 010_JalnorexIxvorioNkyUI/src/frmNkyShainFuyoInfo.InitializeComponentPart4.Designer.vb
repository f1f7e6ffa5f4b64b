Option Strict Off
Option Explicit On
Partial Public Class frmNkyShainFuyoInfo
#Region "Windows フォーム デザイナで必要です。"
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface
#End Region

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    ' コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainFuyoInfo))
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lin13.Size = New System.Drawing.Size(183, 1)
        Me.lin13.TabIndex = 156
        Me.lin13.TabStop = False
        Me.txtFuyoTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtFuyoTotal.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTotal.ClearAction = GrapeCity.Win.Input.ClearAction.UndoToDefaultValue
        Me.txtFuyoTotal.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFuyoTotal.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuyoTotal.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFuyoTotal.Location = New System.Drawing.Point(156, 2)
        Me.txtFuyoTotal.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoTotal.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTotal.Name = "txtFuyoTotal"
        Me.txtFuyoTotal.ReadOnly = True
        Me.txtFuyoTotal.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoTotal.Size = New System.Drawing.Size(24, 20)
        Me.txtFuyoTotal.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinButtonsDisplayStyle.System, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTotal.TabIndex = 18
        Me.txtFuyoTotal.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFuyoTotal.Value = Nothing
        Me.txtFuyoTotal.ValueSign = GrapeCity.Win.Input.ValueSign.Positive
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(635, 40)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 210)
        Me.linRight.TabIndex = 1659
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 40)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 210)
        Me.linLeft.TabIndex = 1658
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 249)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(620, 1)
        Me.linBottom.TabIndex = 1657
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(16, 40)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(620, 1)
        Me.linTop.TabIndex = 1656
        Me.linTop.TabStop = False
        '
        'dgdFuyoSha
        '
        Me.dgdFuyoSha.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdFuyoSha.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdFuyoSha.Controls.Add(Me.shtFuyoSha)
        Me.dgdFuyoSha.KeepHighlighted = False
        Me.dgdFuyoSha.Location = New System.Drawing.Point(16, 40)
        Me.dgdFuyoSha.Name = "dgdFuyoSha"
        Me.dgdFuyoSha.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.dgdFuyoSha.ShowTabs = False
        Me.dgdFuyoSha.Size = New System.Drawing.Size(620, 227)
        Me.dgdFuyoSha.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdFuyoSha.TabIndex = 17
        '
        'shtFuyoSha
        '
        Me.shtFuyoSha.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtFuyoSha.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtFuyoSha.Data = CType(resources.GetObject("shtFuyoSha.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtFuyoSha.HelpKind = Framework.Data.FwkConst.SheetHelpKind.SingleClick
        Me.shtFuyoSha.HoldBackColor = System.Drawing.Color.Empty
        Me.shtFuyoSha.HoldForeColor = System.Drawing.Color.Empty
        Me.shtFuyoSha.Location = New System.Drawing.Point(0, 0)
        Me.shtFuyoSha.Name = "shtFuyoSha"
        Me.shtFuyoSha.Size = New System.Drawing.Size(620, 210)
        Me.shtFuyoSha.TabIndex = 17
        Me.shtFuyoSha.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtFuyosuHyoji
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtFuyosuHyoji.Appearance = Appearance1
        Me.txtFuyosuHyoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.txtFuyosuHyoji.ForeColor = System.Drawing.Color.Red
        Me.txtFuyosuHyoji.JustifyFull = True
        Me.txtFuyosuHyoji.Location = New System.Drawing.Point(144, 16)
        Me.txtFuyosuHyoji.Name = "txtFuyosuHyoji"
        Me.txtFuyosuHyoji.Size = New System.Drawing.Size(96, 24)
        Me.txtFuyosuHyoji.TabIndex = 1735
        Me.txtFuyosuHyoji.Text = "扶養人数上書き"
        '
        'lblShainName
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance2
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1734
        '
        'lblBukaName
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance3
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1733
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance4
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 61
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        '
        'optShainSentaku3
        '
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 4
        Me.optShainSentaku3.Text = "退職"
        '
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 3
        Me.optShainSentaku2.Text = "在職"
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 2
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        '
        'chkSpecialKojoTaishoKbn
        '
        Me.chkSpecialKojoTaishoKbn.Location = New System.Drawing.Point(351, 54)
        Me.chkSpecialKojoTaishoKbn.Name = "chkSpecialKojoTaishoKbn"
        Me.chkSpecialKojoTaishoKbn.Size = New System.Drawing.Size(124, 20)
        Me.chkSpecialKojoTaishoKbn.TabIndex = 5
        Me.chkSpecialKojoTaishoKbn.Text = "月次減税　対象外"
        '
        'lblSpecialKojoGaku
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblSpecialKojoGaku.Appearance = Appearance5
        Me.lblSpecialKojoGaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSpecialKojoGaku.JustifyFull = True
        Me.lblSpecialKojoGaku.Location = New System.Drawing.Point(382, 72)
        Me.lblSpecialKojoGaku.Name = "lblSpecialKojoGaku"
        Me.lblSpecialKojoGaku.Size = New System.Drawing.Size(125, 24)
        Me.lblSpecialKojoGaku.TabIndex = 1736
        Me.lblSpecialKojoGaku.Text = "特別控除額(可能額)"
        '
        'txtSpecialKojoGaku
        '
        Me.txtSpecialKojoGaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtSpecialKojoGaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSpecialKojoGaku.ClearAction = GrapeCity.Win.Input.ClearAction.UndoToDefaultValue
        Me.txtSpecialKojoGaku.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtSpecialKojoGaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtSpecialKojoGaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtSpecialKojoGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSpecialKojoGaku.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtSpecialKojoGaku.Location = New System.Drawing.Point(509, 72)
        Me.txtSpecialKojoGaku.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtSpecialKojoGaku.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSpecialKojoGaku.Name = "txtSpecialKojoGaku"
        Me.txtSpecialKojoGaku.ReadOnly = True
        Me.txtSpecialKojoGaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSpecialKojoGaku.Size = New System.Drawing.Size(82, 24)
        Me.txtSpecialKojoGaku.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinButtonsDisplayStyle.System, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtSpecialKojoGaku.TabIndex = 6
        Me.txtSpecialKojoGaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSpecialKojoGaku.Value = Nothing
        Me.txtSpecialKojoGaku.ValueSign = GrapeCity.Win.Input.ValueSign.Positive
        '
        'lblSpecialKojoZan
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSpecialKojoZan.Appearance = Appearance6
        Me.lblSpecialKojoZan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSpecialKojoZan.JustifyFull = True
        Me.lblSpecialKojoZan.Location = New System.Drawing.Point(600, 72)
        Me.lblSpecialKojoZan.Name = "lblSpecialKojoZan"
        Me.lblSpecialKojoZan.Size = New System.Drawing.Size(76, 24)
        Me.lblSpecialKojoZan.TabIndex = 1738
        Me.lblSpecialKojoZan.Text = "特別控除残"
        '
        'txtSpecialKojoZan
        '
        Me.txtSpecialKojoZan.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSpecialKojoZan.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSpecialKojoZan.ClearAction = GrapeCity.Win.Input.ClearAction.UndoToDefaultValue
        Me.txtSpecialKojoZan.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtSpecialKojoZan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtSpecialKojoZan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtSpecialKojoZan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSpecialKojoZan.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtSpecialKojoZan.Location = New System.Drawing.Point(678, 72)
        Me.txtSpecialKojoZan.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtSpecialKojoZan.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSpecialKojoZan.Name = "txtSpecialKojoZan"
        Me.txtSpecialKojoZan.ReadOnly = True
        Me.txtSpecialKojoZan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.ToggleInsertMode, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSpecialKojoZan.Size = New System.Drawing.Size(82, 24)
        Me.txtSpecialKojoZan.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinButtonsDisplayStyle.System, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.System, System.Windows.Forms.FlatStyle.System)
        Me.txtSpecialKojoZan.TabIndex = 7
        Me.txtSpecialKojoZan.TabStop = False
        Me.txtSpecialKojoZan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSpecialKojoZan.Value = Nothing
        '
        'frmNkyShainFuyoInfo
        '
        Me.Controls.Add(Me.txtSpecialKojoZan)
        Me.Controls.Add(Me.lblSpecialKojoZan)
        Me.Controls.Add(Me.txtSpecialKojoGaku)
        Me.Controls.Add(Me.lblSpecialKojoGaku)
        Me.Controls.Add(Me.chkSpecialKojoTaishoKbn)
        Me.Controls.Add(Me.txtGensenFuyosu)
        Me.Controls.Add(Me.txtFuyosu)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.grbFuyo)
        Me.Controls.Add(Me.gpbHai)
        Me.Controls.Add(Me.gpbHon)
        Me.Controls.Add(Me.lblColon3)
        Me.Controls.Add(Me.lblGensenFuyosu)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblFuyosu)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmNkyShainFuyoInfo"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.lblFuyosu, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.lblGensenFuyosu, 0)
        Me.Controls.SetChildIndex(Me.lblColon3, 0)
        Me.Controls.SetChildIndex(Me.gpbHon, 0)
        Me.Controls.SetChildIndex(Me.gpbHai, 0)
        Me.Controls.SetChildIndex(Me.grbFuyo, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.txtFuyosu, 0)
        Me.Controls.SetChildIndex(Me.txtGensenFuyosu, 0)
        Me.Controls.SetChildIndex(Me.chkSpecialKojoTaishoKbn, 0)
        Me.Controls.SetChildIndex(Me.lblSpecialKojoGaku, 0)
        Me.Controls.SetChildIndex(Me.txtSpecialKojoGaku, 0)
        Me.Controls.SetChildIndex(Me.lblSpecialKojoZan, 0)
        Me.Controls.SetChildIndex(Me.txtSpecialKojoZan, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyosu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGensenFuyosu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbHon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHon.ResumeLayout(False)
        CType(Me.cboHonGakuseiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHonKafuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHonShogaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbHai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHai.ResumeLayout(False)
        CType(Me.txtHaiAge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHaiDoitsuSeikeiKbn.ResumeLayout(False)
        Me.pnlGensenKojoTaisho.ResumeLayout(False)
        CType(Me.cboHaiKokugaiFuyoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaiNameFurigana, System.ComponentModel.ISupportInitialize).EndInit()
        Me.opt_grpPanel.ResumeLayout(False)
        CType(Me.cboHaiShogaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHaiRojinKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbFuyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbFuyo.ResumeLayout(False)
        CType(Me.chkFuyosuHyoji, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFuyoInfo.ResumeLayout(False)
        CType(Me.txtFuyoRoshinsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoShogaiTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoShogaiTokuSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoShogaiDotokuSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoRoshingaisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoRojinsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoTokuteisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdFuyoSha.ResumeLayout(False)
        CType(Me.shtFuyoSha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        CType(Me.chkSpecialKojoTaishoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialKojoGaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialKojoZan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.lblTo.TabIndex = 1528
        Me.lblTo.Text = "至"
        Me.lblFrom.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(8, 52)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(15, 16)
        Me.lblFrom.TabIndex = 1527
        Me.lblFrom.Text = "自"
        Me.txtMonthFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtMonthFrom.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonthFrom.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtMonthFrom.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtMonthFrom.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMonthFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMonthFrom.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtMonthFrom.Location = New System.Drawing.Point(64, 48)
        Me.txtMonthFrom.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMonthFrom.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonthFrom.Name = "txtMonthFrom"
        Me.txtMonthFrom.ReadOnly = True
        Me.txtMonthFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtMonthFrom.Size = New System.Drawing.Size(20, 20)
        Me.txtMonthFrom.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMonthFrom.TabIndex = 0
        Me.txtMonthFrom.TabStop = False
        Me.txtMonthFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMonthFrom.Value = Nothing
        Me.txtYearFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYearFrom.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearFrom.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtYearFrom.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYearFrom.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYearFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYearFrom.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "0", "")
        Me.txtYearFrom.Location = New System.Drawing.Point(32, 48)
        Me.txtYearFrom.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYearFrom.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYearFrom.Name = "txtYearFrom"
        Me.txtYearFrom.ReadOnly = True
        Me.txtYearFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYearFrom.Size = New System.Drawing.Size(20, 20)
        Me.txtYearFrom.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYearFrom.TabIndex = 0
        Me.txtYearFrom.TabStop = False
        Me.txtYearFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYearFrom.Value = Nothing
        Me.JalnorexLine45.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine45.LineWidth = 2
        Me.JalnorexLine45.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine45.Name = "JalnorexLine45"
        Me.JalnorexLine45.Size = New System.Drawing.Size(120, 2)
        Me.JalnorexLine45.TabIndex = 250
        Me.JalnorexLine45.TabStop = False
        Me.JalnorexLine43.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine43.LineWidth = 2
        Me.JalnorexLine43.Location = New System.Drawing.Point(120, 0)
        Me.JalnorexLine43.Name = "JalnorexLine43"
        Me.JalnorexLine43.Size = New System.Drawing.Size(2, 137)
        Me.JalnorexLine43.TabIndex = 249
        Me.JalnorexLine43.TabStop = False
        Me.lblYear.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYear.Location = New System.Drawing.Point(48, 32)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(16, 16)
        Me.lblYear.TabIndex = 135
        Me.lblYear.Text = "年"
        Me.lblGengo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGengo.Location = New System.Drawing.Point(16, 32)
        Me.lblGengo.Name = "lblGengo"
        Me.lblGengo.Size = New System.Drawing.Size(32, 16)
        Me.lblGengo.TabIndex = 134
        Me.lblGengo.Text = "平成"
        Me.lblGensenShotoku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGensenShotoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenShotoku.Location = New System.Drawing.Point(8, 104)
        Me.lblGensenShotoku.Name = "lblGensenShotoku"
        Me.lblGensenShotoku.Size = New System.Drawing.Size(104, 16)
        Me.lblGensenShotoku.TabIndex = 140
        Me.lblGensenShotoku.Text = "支払分源泉所得税"
        Me.lblMonth.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(80, 32)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(16, 16)
        Me.lblMonth.TabIndex = 138
        Me.lblMonth.Text = "月"
        Me.lblNofuMokuteki.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblNofuMokuteki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNofuMokuteki.JustifyFull = True
        Me.lblNofuMokuteki.Location = New System.Drawing.Point(8, 8)
        Me.lblNofuMokuteki.Name = "lblNofuMokuteki"
        Me.lblNofuMokuteki.Size = New System.Drawing.Size(112, 16)
        Me.lblNofuMokuteki.TabIndex = 139
        Me.lblNofuMokuteki.Text = "納期等の区分"
        Me.JalnorexLine18.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine18.Location = New System.Drawing.Point(0, 24)
        Me.JalnorexLine18.Name = "JalnorexLine18"
        Me.JalnorexLine18.Size = New System.Drawing.Size(120, 1)
        Me.JalnorexLine18.TabIndex = 175
        Me.JalnorexLine18.TabStop = False
        Me.JalnorexLine42.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine42.LineWidth = 2
        Me.JalnorexLine42.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine42.Name = "JalnorexLine42"
        Me.JalnorexLine42.Size = New System.Drawing.Size(2, 136)
        Me.JalnorexLine42.TabIndex = 248
        Me.JalnorexLine42.TabStop = False
        Me.JalnorexLine44.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine44.LineWidth = 2
        Me.JalnorexLine44.Location = New System.Drawing.Point(0, 136)
        Me.JalnorexLine44.Name = "JalnorexLine44"
        Me.JalnorexLine44.Size = New System.Drawing.Size(121, 2)
        Me.JalnorexLine44.TabIndex = 248
        Me.JalnorexLine44.TabStop = False
        Me.pnlZeimusho.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlZeimusho.Controls.Add(Me.lblZeimushoNumber3)
        Me.pnlZeimusho.Controls.Add(Me.txtZeimushoNumber)
        Me.pnlZeimusho.Controls.Add(Me.JalnorexLine37)
        Me.pnlZeimusho.Controls.Add(Me.JalnorexLine4)
        Me.pnlZeimusho.Controls.Add(Me.JalnorexLine5)
        Me.pnlZeimusho.Controls.Add(Me.JalnorexLine6)
        Me.pnlZeimusho.Controls.Add(Me.JalnorexLine7)
        Me.pnlZeimusho.Controls.Add(Me.lblZeimushoName1)
        Me.pnlZeimusho.Controls.Add(Me.lblZeimushoName2)
        Me.pnlZeimusho.Controls.Add(Me.lblZeimushoNumber)
        Me.pnlZeimusho.Controls.Add(Me.txtZeimushoName)
        Me.pnlZeimusho.Location = New System.Drawing.Point(268, 5)
        Me.pnlZeimusho.Name = "pnlZeimusho"
        Me.pnlZeimusho.Size = New System.Drawing.Size(241, 41)
        Me.pnlZeimusho.TabIndex = 8
        Me.pnlZeimusho.TabStop = True
        Me.lblZeimushoNumber3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeimushoNumber3.Location = New System.Drawing.Point(157, 21)
        Me.lblZeimushoNumber3.Name = "lblZeimushoNumber3"
        Me.lblZeimushoNumber3.Size = New System.Drawing.Size(29, 23)
        Me.lblZeimushoNumber3.TabIndex = 254
        Me.lblZeimushoNumber3.Text = "000"
        Me.txtZeimushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtZeimushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeimushoNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZeimushoNumber.Location = New System.Drawing.Point(186, 18)
        Me.txtZeimushoNumber.MaxLength = 5
        Me.txtZeimushoNumber.Name = "txtZeimushoNumber"
        Me.txtZeimushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZeimushoNumber.Size = New System.Drawing.Size(46, 20)
        Me.txtZeimushoNumber.TabIndex = 10
        Me.JalnorexLine37.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine37.Location = New System.Drawing.Point(145, 0)
        Me.JalnorexLine37.Name = "JalnorexLine37"
        Me.JalnorexLine37.Size = New System.Drawing.Size(112, 1)
        Me.JalnorexLine37.TabIndex = 252
        Me.JalnorexLine37.TabStop = False
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine4.LineWidth = 2
        Me.JalnorexLine4.Location = New System.Drawing.Point(1, 0)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(144, 2)
        Me.JalnorexLine4.TabIndex = 251
        Me.JalnorexLine4.TabStop = False
        Me.JalnorexLine5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine5.Location = New System.Drawing.Point(240, 0)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(1, 48)
        Me.JalnorexLine5.TabIndex = 250
        Me.JalnorexLine5.TabStop = False
        Me.JalnorexLine6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine6.LineWidth = 2
        Me.JalnorexLine6.Location = New System.Drawing.Point(145, 0)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine6.TabIndex = 249
        Me.JalnorexLine6.TabStop = False
        Me.JalnorexLine7.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine7.LineWidth = 2
        Me.JalnorexLine7.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine7.Name = "JalnorexLine7"
        Me.JalnorexLine7.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine7.TabIndex = 248
        Me.JalnorexLine7.TabStop = False
        Me.lblZeimushoName1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeimushoName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeimushoName1.JustifyFull = True
        Me.lblZeimushoName1.Location = New System.Drawing.Point(9, 4)
        Me.lblZeimushoName1.Name = "lblZeimushoName1"
        Me.lblZeimushoName1.Size = New System.Drawing.Size(120, 13)
        Me.lblZeimushoName1.TabIndex = 245
        Me.lblZeimushoName1.Text = "税務署名"
        Me.lblZeimushoName2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeimushoName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeimushoName2.Location = New System.Drawing.Point(97, 24)
        Me.lblZeimushoName2.Name = "lblZeimushoName2"
        Me.lblZeimushoName2.Size = New System.Drawing.Size(48, 16)
        Me.lblZeimushoName2.TabIndex = 246
        Me.lblZeimushoName2.Text = "税務署"
        Me.lblZeimushoNumber.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeimushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeimushoNumber.JustifyFull = True
        Me.lblZeimushoNumber.Location = New System.Drawing.Point(153, 4)
        Me.lblZeimushoNumber.Name = "lblZeimushoNumber"
        Me.lblZeimushoNumber.Size = New System.Drawing.Size(80, 16)
        Me.lblZeimushoNumber.TabIndex = 247
        Me.lblZeimushoNumber.Text = "税務署番号"
        Me.txtZeimushoName.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZeimushoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtZeimushoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZeimushoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtZeimushoName.Location = New System.Drawing.Point(9, 18)
        Me.txtZeimushoName.MaxLength = 10
        Me.txtZeimushoName.Name = "txtZeimushoName"
        Me.txtZeimushoName.ReadOnly = True
        Me.txtZeimushoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZeimushoName.Size = New System.Drawing.Size(88, 20)
        Me.txtZeimushoName.TabIndex = 9
        Me.txtZeimushoName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.pnlSeiriNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine34)
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine30)
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine29)
        Me.pnlSeiriNo.Controls.Add(Me.lblNofushoNumber)
        Me.pnlSeiriNo.Controls.Add(Me.txtNofushoNumber)
        Me.pnlSeiriNo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pnlSeiriNo.Location = New System.Drawing.Point(754, 5)
        Me.pnlSeiriNo.Name = "pnlSeiriNo"
        Me.pnlSeiriNo.Size = New System.Drawing.Size(107, 41)
        Me.pnlSeiriNo.TabIndex = 11
        Me.pnlSeiriNo.TabStop = True
        Me.JalnorexLine34.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine34.LineWidth = 2
        Me.JalnorexLine34.Location = New System.Drawing.Point(1, 0)
        Me.JalnorexLine34.Name = "JalnorexLine34"
        Me.JalnorexLine34.Size = New System.Drawing.Size(106, 2)
        Me.JalnorexLine34.TabIndex = 245
        Me.JalnorexLine34.TabStop = False
        Me.JalnorexLine30.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine30.LineWidth = 2
        Me.JalnorexLine30.Location = New System.Drawing.Point(105, 1)
        Me.JalnorexLine30.Name = "JalnorexLine30"
        Me.JalnorexLine30.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine30.TabIndex = 244
        Me.JalnorexLine30.TabStop = False
        Me.JalnorexLine29.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine29.LineWidth = 2
        Me.JalnorexLine29.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine29.Name = "JalnorexLine29"
        Me.JalnorexLine29.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine29.TabIndex = 243
        Me.JalnorexLine29.TabStop = False
        Me.lblNofushoNumber.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblNofushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNofushoNumber.JustifyFull = True
        Me.lblNofushoNumber.Location = New System.Drawing.Point(9, 4)
        Me.lblNofushoNumber.Name = "lblNofushoNumber"
        Me.lblNofushoNumber.Size = New System.Drawing.Size(88, 13)
        Me.lblNofushoNumber.TabIndex = 242
        Me.lblNofushoNumber.Text = "整理番号"
        Me.txtNofushoNumber.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNofushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtNofushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNofushoNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNofushoNumber.Location = New System.Drawing.Point(17, 18)
        Me.txtNofushoNumber.MaxLength = 8
        Me.txtNofushoNumber.Name = "txtNofushoNumber"
        Me.txtNofushoNumber.ReadOnly = True
        Me.txtNofushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtNofushoNumber.Size = New System.Drawing.Size(72, 20)
        Me.txtNofushoNumber.TabIndex = 12
        Me.txtNofushoNumber.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.pnlNendo.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNendo.Controls.Add(Me.txtJigyoNendo)
        Me.pnlNendo.Controls.Add(Me.JalnorexLine1)
        Me.pnlNendo.Controls.Add(Me.JalnorexLine2)
        Me.pnlNendo.Controls.Add(Me.JalnorexLine3)
        Me.pnlNendo.Controls.Add(Me.lblJigyoNendoGengo)
        Me.pnlNendo.Controls.Add(Me.lblJigyoNendo)
        Me.pnlNendo.Location = New System.Drawing.Point(170, 5)
        Me.pnlNendo.Name = "pnlNendo"
        Me.pnlNendo.Size = New System.Drawing.Size(66, 41)
        Me.pnlNendo.TabIndex = 6
        Me.txtJigyoNendo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJigyoNendo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoNendo.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtJigyoNendo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtJigyoNendo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoNendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoNendo.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtJigyoNendo.Location = New System.Drawing.Point(23, 18)
        Me.txtJigyoNendo.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJigyoNendo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoNendo.Name = "txtJigyoNendo"
        Me.txtJigyoNendo.ReadOnly = True
        Me.txtJigyoNendo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJigyoNendo.Size = New System.Drawing.Size(20, 20)
        Me.txtJigyoNendo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoNendo.TabIndex = 7
        Me.txtJigyoNendo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJigyoNendo.Value = Nothing
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine1.LineWidth = 2
        Me.JalnorexLine1.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(64, 2)
        Me.JalnorexLine1.TabIndex = 247
        Me.JalnorexLine1.TabStop = False
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine2.LineWidth = 2
        Me.JalnorexLine2.Location = New System.Drawing.Point(64, 0)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine2.TabIndex = 246
        Me.JalnorexLine2.TabStop = False
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine3.LineWidth = 2
        Me.JalnorexLine3.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine3.TabIndex = 245
        Me.JalnorexLine3.TabStop = False
        Me.lblJigyoNendoGengo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblJigyoNendoGengo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoNendoGengo.Location = New System.Drawing.Point(1, 4)
        Me.lblJigyoNendoGengo.Name = "lblJigyoNendoGengo"
        Me.lblJigyoNendoGengo.Size = New System.Drawing.Size(32, 13)
        Me.lblJigyoNendoGengo.TabIndex = 243
        Me.lblJigyoNendoGengo.Text = "平成"
        Me.lblJigyoNendo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblJigyoNendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoNendo.Location = New System.Drawing.Point(32, 4)
        Me.lblJigyoNendo.Name = "lblJigyoNendo"
        Me.lblJigyoNendo.Size = New System.Drawing.Size(32, 14)
        Me.lblJigyoNendo.TabIndex = 244
        Me.lblJigyoNendo.Text = "年度"
        Me.pnlNofushoTokurei2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoTokurei2.Controls.Add(Me.txtTotal)
        Me.pnlNofushoTokurei2.Controls.Add(Me.txtChoseiChokaZei)
        Me.pnlNofushoTokurei2.Controls.Add(Me.txtEntaizei)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine50)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine31)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine36)
        Me.pnlNofushoTokurei2.Controls.Add(Me.txtHonzei)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine35)
        Me.pnlNofushoTokurei2.Controls.Add(Me.lblTotal)
        Me.pnlNofushoTokurei2.Controls.Add(Me.lblHonzei)
        Me.pnlNofushoTokurei2.Controls.Add(Me.lblEntaiZei)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine24)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine25)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine26)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine27)
        Me.pnlNofushoTokurei2.Controls.Add(Me.JalnorexLine28)
        Me.pnlNofushoTokurei2.Controls.Add(Me.lblChoseiChokaZei1)
        Me.pnlNofushoTokurei2.Controls.Add(Me.lblChoseiChokaZei2)
        Me.pnlNofushoTokurei2.Location = New System.Drawing.Point(621, 299)
        Me.pnlNofushoTokurei2.Name = "pnlNofushoTokurei2"
        Me.pnlNofushoTokurei2.Size = New System.Drawing.Size(240, 136)
        Me.pnlNofushoTokurei2.TabIndex = 44
        Me.pnlNofushoTokurei2.TabStop = True
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotal.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtTotal.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtTotal.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTotal.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtTotal.Location = New System.Drawing.Point(76, 110)
        Me.txtTotal.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtTotal.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTotal.Size = New System.Drawing.Size(126, 20)
        Me.txtTotal.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTotal.TabIndex = 574
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTotal.Value = Nothing
        Me.txtChoseiChokaZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChoseiChokaZei.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtChoseiChokaZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiChokaZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiChokaZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiChokaZei.Location = New System.Drawing.Point(110, 8)
        Me.txtChoseiChokaZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtChoseiChokaZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtChoseiChokaZei.Name = "txtChoseiChokaZei"
        Me.txtChoseiChokaZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.DropDown, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiChokaZei.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiChokaZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZei.TabIndex = 45
        Me.txtChoseiChokaZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtChoseiChokaZei.Value = Nothing
        Me.txtEntaizei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEntaizei.ClearAction = GrapeCity.Win.Input.ClearAction.UnboundValue
        Me.txtEntaizei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtEntaizei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtEntaizei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEntaizei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtEntaizei.Location = New System.Drawing.Point(110, 74)
        Me.txtEntaizei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtEntaizei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtEntaizei.Name = "txtEntaizei"
    End Sub

End Class

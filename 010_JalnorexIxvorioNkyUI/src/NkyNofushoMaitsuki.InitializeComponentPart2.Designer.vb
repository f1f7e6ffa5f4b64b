Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblGengo
        '
        Me.lblGengo.Location = New System.Drawing.Point(16, 32)
        Me.lblGengo.Name = "lblGengo"
        Me.lblGengo.Size = New System.Drawing.Size(32, 16)
        Me.lblGengo.TabIndex = 134
        Me.lblGengo.Text = "平成"
        '
        'lblGensenShotoku
        '
        Me.lblGensenShotoku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblGensenShotoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenShotoku.Location = New System.Drawing.Point(8, 72)
        Me.lblGensenShotoku.Name = "lblGensenShotoku"
        Me.lblGensenShotoku.Size = New System.Drawing.Size(104, 16)
        Me.lblGensenShotoku.TabIndex = 140
        Me.lblGensenShotoku.Text = "支払分源泉所得税"
        '
        'lblMonth
        '
        Me.lblMonth.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(80, 32)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(16, 16)
        Me.lblMonth.TabIndex = 138
        Me.lblMonth.Text = "月"
        '
        'lblNofuMokuteki
        '
        Me.lblNofuMokuteki.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblNofuMokuteki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNofuMokuteki.JustifyFull = True
        Me.lblNofuMokuteki.Location = New System.Drawing.Point(8, 8)
        Me.lblNofuMokuteki.Name = "lblNofuMokuteki"
        Me.lblNofuMokuteki.Size = New System.Drawing.Size(112, 16)
        Me.lblNofuMokuteki.TabIndex = 139
        Me.lblNofuMokuteki.Text = "納期等の区分"
        '
        'JalnorexLine18
        '
        Me.JalnorexLine18.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine18.Location = New System.Drawing.Point(0, 24)
        Me.JalnorexLine18.Name = "JalnorexLine18"
        Me.JalnorexLine18.Size = New System.Drawing.Size(120, 1)
        Me.JalnorexLine18.TabIndex = 175
        Me.JalnorexLine18.TabStop = False
        '
        'JalnorexLine42
        '
        Me.JalnorexLine42.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine42.LineWidth = 2
        Me.JalnorexLine42.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine42.Name = "JalnorexLine42"
        Me.JalnorexLine42.Size = New System.Drawing.Size(2, 104)
        Me.JalnorexLine42.TabIndex = 248
        Me.JalnorexLine42.TabStop = False
        '
        'JalnorexLine44
        '
        Me.JalnorexLine44.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine44.LineWidth = 2
        Me.JalnorexLine44.Location = New System.Drawing.Point(0, 104)
        Me.JalnorexLine44.Name = "JalnorexLine44"
        Me.JalnorexLine44.Size = New System.Drawing.Size(120, 2)
        Me.JalnorexLine44.TabIndex = 248
        Me.JalnorexLine44.TabStop = False
        '
        'JalnorexLine53
        '
        Me.JalnorexLine53.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine53.LineWidth = 2
        Me.JalnorexLine53.Location = New System.Drawing.Point(4, 44)
        Me.JalnorexLine53.Name = "JalnorexLine53"
        Me.JalnorexLine53.Size = New System.Drawing.Size(2, 426)
        Me.JalnorexLine53.TabIndex = 1692
        Me.JalnorexLine53.TabStop = False
        '
        'JalnorexLine54
        '
        Me.JalnorexLine54.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine54.LineWidth = 2
        Me.JalnorexLine54.Location = New System.Drawing.Point(736, 33)
        Me.JalnorexLine54.Name = "JalnorexLine54"
        Me.JalnorexLine54.Size = New System.Drawing.Size(2, 438)
        Me.JalnorexLine54.TabIndex = 1693
        Me.JalnorexLine54.TabStop = False
        '
        'JalnorexLine51
        '
        Me.JalnorexLine51.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine51.LineWidth = 2
        Me.JalnorexLine51.Location = New System.Drawing.Point(4, 469)
        Me.JalnorexLine51.Name = "JalnorexLine51"
        Me.JalnorexLine51.Size = New System.Drawing.Size(733, 2)
        Me.JalnorexLine51.TabIndex = 1690
        Me.JalnorexLine51.TabStop = False
        '
        'pnlNofushoMaitsuki2
        '
        Me.pnlNofushoMaitsuki2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.txtTotal)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.txtChoseiChokaZei)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.txtEntaizei)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine50)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine31)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine36)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.txtHonzei)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine35)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.lblTotal)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.lblHonzei)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.lblEntaizei)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine24)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine25)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine26)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine27)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.JalnorexLine28)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.lblChoseiChokaZei1)
        Me.pnlNofushoMaitsuki2.Controls.Add(Me.lblChoseiChokaZei2)
        Me.pnlNofushoMaitsuki2.Location = New System.Drawing.Point(498, 297)
        Me.pnlNofushoMaitsuki2.Name = "pnlNofushoMaitsuki2"
        Me.pnlNofushoMaitsuki2.Size = New System.Drawing.Size(240, 132)
        Me.pnlNofushoMaitsuki2.TabIndex = 7
        Me.pnlNofushoMaitsuki2.TabStop = True
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTotal.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTotal.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtTotal.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###,##0", "", "", "-", "", "0", "")
        Me.txtTotal.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTotal.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###,##0", "", "", "-", "", "0", "")
        Me.txtTotal.Location = New System.Drawing.Point(76, 108)
        Me.txtTotal.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.txtTotal.MinValue = New Decimal(New Integer() {-727379969, 232, 0, -2147483648})
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions)})
        Me.txtTotal.Size = New System.Drawing.Size(136, 20)
        Me.txtTotal.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtTotal.TabIndex = 574
        Me.txtTotal.TabStop = False
        Me.txtTotal.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtTotal.Value = Nothing
        '
        'txtChoseiChokaZei
        '
        Me.txtChoseiChokaZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChoseiChokaZei.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtChoseiChokaZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiChokaZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiChokaZei.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiChokaZei.Location = New System.Drawing.Point(102, 8)
        Me.txtChoseiChokaZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtChoseiChokaZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtChoseiChokaZei.Name = "txtChoseiChokaZei"
        Me.txtChoseiChokaZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtChoseiChokaZei.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiChokaZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiChokaZei.TabIndex = 32
        Me.txtChoseiChokaZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtChoseiChokaZei.Value = Nothing
        '
        'txtEntaizei
        '
        Me.txtEntaizei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtEntaizei.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtEntaizei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtEntaizei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtEntaizei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtEntaizei.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtEntaizei.Location = New System.Drawing.Point(102, 74)
        Me.txtEntaizei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtEntaizei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtEntaizei.Name = "txtEntaizei"
        Me.txtEntaizei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtEntaizei.Size = New System.Drawing.Size(126, 20)
        Me.txtEntaizei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtEntaizei.TabIndex = 33
        Me.txtEntaizei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtEntaizei.Value = Nothing
        '
        'JalnorexLine50
        '
        Me.JalnorexLine50.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine50.Location = New System.Drawing.Point(0, 66)
        Me.JalnorexLine50.Name = "JalnorexLine50"
        Me.JalnorexLine50.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine50.TabIndex = 501
        Me.JalnorexLine50.TabStop = False
        '
        'JalnorexLine31
        '
        Me.JalnorexLine31.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine31.LineWidth = 2
        Me.JalnorexLine31.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine31.Name = "JalnorexLine31"
        Me.JalnorexLine31.Size = New System.Drawing.Size(2, 130)
        Me.JalnorexLine31.TabIndex = 500
        Me.JalnorexLine31.TabStop = False
        '
        'JalnorexLine36
        '
        Me.JalnorexLine36.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine36.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine36.Name = "JalnorexLine36"
        Me.JalnorexLine36.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine36.TabIndex = 499
        Me.JalnorexLine36.TabStop = False
        '
        'txtHonzei
        '
        Me.txtHonzei.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHonzei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHonzei.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtHonzei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtHonzei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtHonzei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHonzei.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtHonzei.Location = New System.Drawing.Point(102, 41)
        Me.txtHonzei.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtHonzei.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtHonzei.Name = "txtHonzei"
        Me.txtHonzei.ReadOnly = True
        Me.txtHonzei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtHonzei.Size = New System.Drawing.Size(126, 20)
        Me.txtHonzei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtHonzei.TabIndex = 1
        Me.txtHonzei.TabStop = False
        Me.txtHonzei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtHonzei.Value = Nothing
        '
        'JalnorexLine35
        '
        Me.JalnorexLine35.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine35.Location = New System.Drawing.Point(54, 102)
        Me.JalnorexLine35.Name = "JalnorexLine35"
        Me.JalnorexLine35.Size = New System.Drawing.Size(1, 29)
        Me.JalnorexLine35.TabIndex = 496
        Me.JalnorexLine35.TabStop = False
        '
        'lblTotal
        '
        Me.lblTotal.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotal.JustifyFull = True
        Me.lblTotal.Location = New System.Drawing.Point(2, 110)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(50, 18)
        Me.lblTotal.TabIndex = 490
        Me.lblTotal.Text = "合計額"
        '
        'lblHonzei
        '
        Me.lblHonzei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHonzei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHonzei.JustifyFull = True
        Me.lblHonzei.Location = New System.Drawing.Point(8, 44)
        Me.lblHonzei.Name = "lblHonzei"
        Me.lblHonzei.Size = New System.Drawing.Size(70, 16)
        Me.lblHonzei.TabIndex = 488
        Me.lblHonzei.Text = "本税"
        '
        'lblEntaizei
        '
        Me.lblEntaizei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblEntaizei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntaizei.JustifyFull = True
        Me.lblEntaizei.Location = New System.Drawing.Point(8, 76)
        Me.lblEntaizei.Name = "lblEntaizei"
        Me.lblEntaizei.Size = New System.Drawing.Size(70, 16)
        Me.lblEntaizei.TabIndex = 489
        Me.lblEntaizei.Text = "延滞税"
        '
        'JalnorexLine24
        '
        Me.JalnorexLine24.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine24.LineWidth = 2
        Me.JalnorexLine24.Location = New System.Drawing.Point(238, 0)
        Me.JalnorexLine24.Name = "JalnorexLine24"
        Me.JalnorexLine24.Size = New System.Drawing.Size(2, 136)
        Me.JalnorexLine24.TabIndex = 492
        Me.JalnorexLine24.TabStop = False
        '
        'JalnorexLine25
        '
        Me.JalnorexLine25.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine25.Location = New System.Drawing.Point(-2, 33)
        Me.JalnorexLine25.Name = "JalnorexLine25"
        Me.JalnorexLine25.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine25.TabIndex = 495
        Me.JalnorexLine25.TabStop = False
        '
        'JalnorexLine26
        '
        Me.JalnorexLine26.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine26.LineWidth = 3
        Me.JalnorexLine26.Location = New System.Drawing.Point(-2, 100)
        Me.JalnorexLine26.Name = "JalnorexLine26"
        Me.JalnorexLine26.Size = New System.Drawing.Size(240, 3)
        Me.JalnorexLine26.TabIndex = 494
        Me.JalnorexLine26.TabStop = False
        '
        'JalnorexLine27
        '
        Me.JalnorexLine27.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine27.LineWidth = 2
        Me.JalnorexLine27.Location = New System.Drawing.Point(-2, 130)
        Me.JalnorexLine27.Name = "JalnorexLine27"
        Me.JalnorexLine27.Size = New System.Drawing.Size(240, 2)
        Me.JalnorexLine27.TabIndex = 493
        Me.JalnorexLine27.TabStop = False
        '
        'JalnorexLine28
        '
        Me.JalnorexLine28.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine28.LineWidth = 3
        Me.JalnorexLine28.Location = New System.Drawing.Point(88, -184)
        Me.JalnorexLine28.Name = "JalnorexLine28"
        Me.JalnorexLine28.Size = New System.Drawing.Size(3, 287)
        Me.JalnorexLine28.TabIndex = 491
        Me.JalnorexLine28.TabStop = False
        '
        'lblChoseiChokaZei1
        '
        Me.lblChoseiChokaZei1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiChokaZei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiChokaZei1.JustifyFull = True
        Me.lblChoseiChokaZei1.Location = New System.Drawing.Point(1, 4)
        Me.lblChoseiChokaZei1.Name = "lblChoseiChokaZei1"
        Me.lblChoseiChokaZei1.Size = New System.Drawing.Size(88, 12)
        Me.lblChoseiChokaZei1.TabIndex = 502
        Me.lblChoseiChokaZei1.Text = "年末調整による"
        '
        'lblChoseiChokaZei2
        '
        Me.lblChoseiChokaZei2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiChokaZei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiChokaZei2.JustifyFull = True
        Me.lblChoseiChokaZei2.Location = New System.Drawing.Point(2, 19)
        Me.lblChoseiChokaZei2.Name = "lblChoseiChokaZei2"
        Me.lblChoseiChokaZei2.Size = New System.Drawing.Size(88, 13)
        Me.lblChoseiChokaZei2.TabIndex = 503
        Me.lblChoseiChokaZei2.Text = "超過税額(05)"
        '
        'pnlNofushoMaitsuki3
        '
        Me.pnlNofushoMaitsuki3.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtTel)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblMiseisan)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtMiseisan)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtYubinNumber)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtTekiyo)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblAddress1)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblName)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblDono)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtShainName)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtAddress2)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.txtAddress1)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine41)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine39)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblTekiyo)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblChoshuGimusha)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine20)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblTel)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblAddress2)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.lblMeisho)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine21)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine38)
        Me.pnlNofushoMaitsuki3.Controls.Add(Me.JalnorexLine40)
        Me.pnlNofushoMaitsuki3.Location = New System.Drawing.Point(4, 300)
        Me.pnlNofushoMaitsuki3.Name = "pnlNofushoMaitsuki3"
        Me.pnlNofushoMaitsuki3.Size = New System.Drawing.Size(486, 171)
        Me.pnlNofushoMaitsuki3.TabIndex = 8
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTel.IsOverWrite = False
        Me.txtTel.Location = New System.Drawing.Point(294, 10)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(153, 20)
        Me.txtTel.TabIndex = 35
        Me.txtTel.Tel = ""
        Me.txtTel.Tel1 = ""
        Me.txtTel.Tel2 = ""
        Me.txtTel.Tel3 = ""
        Me.txtTel.TelFont = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTel.Value = ""
        '
        'lblMiseisan
        '
        Me.lblMiseisan.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMiseisan.Location = New System.Drawing.Point(356, 132)
        Me.lblMiseisan.Name = "lblMiseisan"
        Me.lblMiseisan.Size = New System.Drawing.Size(120, 16)
        Me.lblMiseisan.TabIndex = 573
        Me.lblMiseisan.Text = "未精算繰越額"
        '
        'txtMiseisan
        '
        Me.txtMiseisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtMiseisan.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMiseisan.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtMiseisan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtMiseisan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMiseisan.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtMiseisan.Location = New System.Drawing.Point(356, 148)
        Me.txtMiseisan.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtMiseisan.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtMiseisan.Name = "txtMiseisan"
        Me.txtMiseisan.ReadOnly = True
        Me.txtMiseisan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtMiseisan.Size = New System.Drawing.Size(126, 20)
        Me.txtMiseisan.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtMiseisan.TabIndex = 40
        Me.txtMiseisan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtMiseisan.Value = Nothing
        '
        'txtYubinNumber
        '
        Me.txtYubinNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtYubinNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYubinNumber.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.txtYubinNumber.Location = New System.Drawing.Point(96, 9)
        Me.txtYubinNumber.Name = "txtYubinNumber"
        Me.txtYubinNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtYubinNumber.ReadOnly = True
        Me.txtYubinNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtYubinNumber.Size = New System.Drawing.Size(84, 20)
        Me.txtYubinNumber.TabIndex = 34
        Me.txtYubinNumber.UseOverWriteLiteralColor = System.Drawing.SystemColors.WindowText
        Me.txtYubinNumber.Value = ""
        '
        'txtTekiyo
        '
        Me.txtTekiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTekiyo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTekiyo.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Phrase
        Me.txtTekiyo.IsScaleChanging = False
        Me.txtTekiyo.Location = New System.Drawing.Point(28, 132)
        Me.txtTekiyo.MaxLength = 40
        Me.txtTekiyo.MaxRow = 2
        Me.txtTekiyo.Name = "txtTekiyo"
        Me.txtTekiyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtTekiyo.Size = New System.Drawing.Size(324, 36)
        Me.txtTekiyo.TabIndex = 39
        Me.txtTekiyo.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Information, 5000, False)
        '
        'lblAddress1
        '
        Me.lblAddress1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress1.JustifyFull = True
        Me.lblAddress1.Location = New System.Drawing.Point(28, 23)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(68, 12)
        Me.lblAddress1.TabIndex = 572
        Me.lblAddress1.Text = "住所"
        '
        'lblName
        '
        Me.lblName.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.JustifyFull = True
        Me.lblName.Location = New System.Drawing.Point(28, 90)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(68, 12)
        Me.lblName.TabIndex = 571
        Me.lblName.Text = "氏名"
        '
        'lblDono
        '
        Me.lblDono.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblDono.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDono.Location = New System.Drawing.Point(424, 96)
        Me.lblDono.Name = "lblDono"
        Me.lblDono.Size = New System.Drawing.Size(60, 13)
        Me.lblDono.TabIndex = 570
        Me.lblDono.Text = "様(御中)"
        '
        'txtShainName
        '
        Me.txtShainName.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShainName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShainName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShainName.Location = New System.Drawing.Point(96, 82)
        Me.txtShainName.MaxLength = 62
        Me.txtShainName.Multiline = True
        Me.txtShainName.Name = "txtShainName"
        Me.txtShainName.ReadOnly = True
        Me.txtShainName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtShainName.Size = New System.Drawing.Size(328, 40)
        Me.txtShainName.TabIndex = 38
        Me.txtShainName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtAddress2
        '
        Me.txtAddress2.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.Location = New System.Drawing.Point(96, 53)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtAddress2.Size = New System.Drawing.Size(328, 20)
        Me.txtAddress2.TabIndex = 37
        Me.txtAddress2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtAddress1
        '
        Me.txtAddress1.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Visible, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.Location = New System.Drawing.Point(96, 34)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Exit, GrapeCity.Win.Input.KeyActions.ShiftExit})
        Me.txtAddress1.Size = New System.Drawing.Size(328, 20)
        Me.txtAddress1.TabIndex = 36
        Me.txtAddress1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'JalnorexLine41
        '
        Me.JalnorexLine41.LineType = Framework.UI.JalnorexLine.LineTypes.solid
        Me.JalnorexLine41.LineWidth = 2
        Me.JalnorexLine41.Location = New System.Drawing.Point(0, 169)
        Me.JalnorexLine41.Name = "JalnorexLine41"
        Me.JalnorexLine41.Size = New System.Drawing.Size(433, 2)
        Me.JalnorexLine41.TabIndex = 250
        Me.JalnorexLine41.TabStop = False
        '
        'JalnorexLine39
        '
        Me.JalnorexLine39.LineType = Framework.UI.JalnorexLine.LineTypes.solid_doubleline
        Me.JalnorexLine39.LineWidth = 2
    End Sub

End Class

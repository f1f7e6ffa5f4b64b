Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtEntaizei
        '
        Me.txtEntaizei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtEntaizei.Size = New System.Drawing.Size(126, 20)
        Me.txtEntaizei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtEntaizei.TabIndex = 46
        Me.txtEntaizei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtEntaizei.Value = Nothing
        '
        'JalnorexLine50
        '
        Me.JalnorexLine50.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine50.Location = New System.Drawing.Point(0, 66)
        Me.JalnorexLine50.Name = "JalnorexLine50"
        Me.JalnorexLine50.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine50.TabIndex = 501
        Me.JalnorexLine50.TabStop = False
        '
        'JalnorexLine31
        '
        Me.JalnorexLine31.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine31.LineWidth = 2
        Me.JalnorexLine31.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine31.Name = "JalnorexLine31"
        Me.JalnorexLine31.Size = New System.Drawing.Size(2, 134)
        Me.JalnorexLine31.TabIndex = 500
        Me.JalnorexLine31.TabStop = False
        '
        'JalnorexLine36
        '
        Me.JalnorexLine36.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine36.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine36.Name = "JalnorexLine36"
        Me.JalnorexLine36.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine36.TabIndex = 499
        Me.JalnorexLine36.TabStop = False
        '
        'txtHonzei
        '
        Me.txtHonzei.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHonzei.CalculateValue = CType(0, Decimal)
        Me.txtHonzei.ClearAction = GrapeCity.Win.Input.ClearAction.ClearOnF4
        Me.txtHonzei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtHonzei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHonzei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHonzei.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,##0", "", "", "-", "", "0", "")
        Me.txtHonzei.Location = New System.Drawing.Point(110, 41)
        Me.txtHonzei.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtHonzei.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtHonzei.Name = "txtHonzei"
        Me.txtHonzei.ReadOnly = True
        Me.txtHonzei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtHonzei.Size = New System.Drawing.Size(126, 20)
        Me.txtHonzei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHonzei.TabIndex = 1
        Me.txtHonzei.TabStop = False
        Me.txtHonzei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHonzei.Value = Nothing
        '
        'JalnorexLine35
        '
        Me.JalnorexLine35.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine35.Location = New System.Drawing.Point(64, 102)
        Me.JalnorexLine35.Name = "JalnorexLine35"
        Me.JalnorexLine35.Size = New System.Drawing.Size(1, 33)
        Me.JalnorexLine35.TabIndex = 496
        Me.JalnorexLine35.TabStop = False
        '
        'lblTotal
        '
        Me.lblTotal.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTotal.JustifyFull = True
        Me.lblTotal.Location = New System.Drawing.Point(3, 112)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(56, 18)
        Me.lblTotal.TabIndex = 490
        Me.lblTotal.Text = "合計額"
        '
        'lblHonzei
        '
        Me.lblHonzei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHonzei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHonzei.JustifyFull = True
        Me.lblHonzei.Location = New System.Drawing.Point(17, 44)
        Me.lblHonzei.Name = "lblHonzei"
        Me.lblHonzei.Size = New System.Drawing.Size(70, 16)
        Me.lblHonzei.TabIndex = 488
        Me.lblHonzei.Text = "本税"
        '
        'lblEntaiZei
        '
        Me.lblEntaiZei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblEntaiZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEntaiZei.JustifyFull = True
        Me.lblEntaiZei.Location = New System.Drawing.Point(17, 76)
        Me.lblEntaiZei.Name = "lblEntaiZei"
        Me.lblEntaiZei.Size = New System.Drawing.Size(70, 16)
        Me.lblEntaiZei.TabIndex = 489
        Me.lblEntaiZei.Text = "延滞税"
        '
        'JalnorexLine24
        '
        Me.JalnorexLine24.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine24.LineWidth = 2
        Me.JalnorexLine24.Location = New System.Drawing.Point(238, 0)
        Me.JalnorexLine24.Name = "JalnorexLine24"
        Me.JalnorexLine24.Size = New System.Drawing.Size(2, 136)
        Me.JalnorexLine24.TabIndex = 492
        Me.JalnorexLine24.TabStop = False
        '
        'JalnorexLine25
        '
        Me.JalnorexLine25.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine25.Location = New System.Drawing.Point(-2, 33)
        Me.JalnorexLine25.Name = "JalnorexLine25"
        Me.JalnorexLine25.Size = New System.Drawing.Size(240, 1)
        Me.JalnorexLine25.TabIndex = 495
        Me.JalnorexLine25.TabStop = False
        '
        'JalnorexLine26
        '
        Me.JalnorexLine26.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine26.LineWidth = 3
        Me.JalnorexLine26.Location = New System.Drawing.Point(-2, 100)
        Me.JalnorexLine26.Name = "JalnorexLine26"
        Me.JalnorexLine26.Size = New System.Drawing.Size(240, 3)
        Me.JalnorexLine26.TabIndex = 494
        Me.JalnorexLine26.TabStop = False
        '
        'JalnorexLine27
        '
        Me.JalnorexLine27.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine27.LineWidth = 2
        Me.JalnorexLine27.Location = New System.Drawing.Point(-2, 134)
        Me.JalnorexLine27.Name = "JalnorexLine27"
        Me.JalnorexLine27.Size = New System.Drawing.Size(240, 2)
        Me.JalnorexLine27.TabIndex = 493
        Me.JalnorexLine27.TabStop = False
        '
        'JalnorexLine28
        '
        Me.JalnorexLine28.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine28.LineWidth = 3
        Me.JalnorexLine28.Location = New System.Drawing.Point(103, -184)
        Me.JalnorexLine28.Name = "JalnorexLine28"
        Me.JalnorexLine28.Size = New System.Drawing.Size(3, 286)
        Me.JalnorexLine28.TabIndex = 491
        Me.JalnorexLine28.TabStop = False
        '
        'lblChoseiChokaZei1
        '
        Me.lblChoseiChokaZei1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiChokaZei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiChokaZei1.JustifyFull = True
        Me.lblChoseiChokaZei1.Location = New System.Drawing.Point(10, 4)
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
        Me.lblChoseiChokaZei2.Location = New System.Drawing.Point(10, 19)
        Me.lblChoseiChokaZei2.Name = "lblChoseiChokaZei2"
        Me.lblChoseiChokaZei2.Size = New System.Drawing.Size(88, 13)
        Me.lblChoseiChokaZei2.TabIndex = 503
        Me.lblChoseiChokaZei2.Text = "超過税額(05)"
        '
        'pnlNofushoTokurei3
        '
        Me.pnlNofushoTokurei3.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtTel)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblMiseisan)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtMiseisan)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtYubinNumber)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtTekiyo)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblAddress1)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblName)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtShainName)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtAddress2)
        Me.pnlNofushoTokurei3.Controls.Add(Me.txtAddress1)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine41)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine39)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblTekiyo)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblChoshuGimusha)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine20)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblTel)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblAddress2)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblMeisho)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine21)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine38)
        Me.pnlNofushoTokurei3.Controls.Add(Me.JalnorexLine40)
        Me.pnlNofushoTokurei3.Controls.Add(Me.lblDono)
        Me.pnlNofushoTokurei3.Location = New System.Drawing.Point(5, 302)
        Me.pnlNofushoTokurei3.Name = "pnlNofushoTokurei3"
        Me.pnlNofushoTokurei3.Size = New System.Drawing.Size(486, 171)
        Me.pnlNofushoTokurei3.TabIndex = 47
        Me.pnlNofushoTokurei3.TabStop = True
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTel.IsOverWrite = False
        Me.txtTel.Location = New System.Drawing.Point(294, 10)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(153, 20)
        Me.txtTel.TabIndex = 49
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
        Me.lblMiseisan.TabIndex = 575
        Me.lblMiseisan.Text = "未精算繰越額"
        '
        'txtMiseisan
        '
        Me.txtMiseisan.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtMiseisan.CalculateValue = CType(0, Decimal)
        Me.txtMiseisan.ClearAction = GrapeCity.Win.Input.ClearAction.ClearOnF4
        Me.txtMiseisan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtMiseisan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMiseisan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMiseisan.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtMiseisan.Location = New System.Drawing.Point(356, 148)
        Me.txtMiseisan.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtMiseisan.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtMiseisan.Name = "txtMiseisan"
        Me.txtMiseisan.ReadOnly = True
        Me.txtMiseisan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtMiseisan.Size = New System.Drawing.Size(126, 20)
        Me.txtMiseisan.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMiseisan.TabIndex = 54
        Me.txtMiseisan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMiseisan.Value = Nothing
        '
        'txtYubinNumber
        '
        Me.txtYubinNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtYubinNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYubinNumber.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.txtYubinNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtYubinNumber.Location = New System.Drawing.Point(96, 9)
        Me.txtYubinNumber.Name = "txtYubinNumber"
        Me.txtYubinNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtYubinNumber.ReadOnly = True
        Me.txtYubinNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtYubinNumber.Size = New System.Drawing.Size(84, 20)
        Me.txtYubinNumber.TabIndex = 48
        Me.txtYubinNumber.UseOverWriteLiteralColor = System.Drawing.SystemColors.WindowText
        Me.txtYubinNumber.Value = ""
        '
        'txtTekiyo
        '
        Me.txtTekiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTekiyo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTekiyo.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.NoControl
        Me.txtTekiyo.IsScaleChanging = False
        Me.txtTekiyo.Location = New System.Drawing.Point(28, 132)
        Me.txtTekiyo.MaxLength = 40
        Me.txtTekiyo.MaxRow = 2
        Me.txtTekiyo.Name = "txtTekiyo"
        Me.txtTekiyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtTekiyo.Size = New System.Drawing.Size(327, 36)
        Me.txtTekiyo.TabIndex = 53
        Me.txtTekiyo.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.None, 5000, False)
        '
        'lblAddress1
        '
        Me.lblAddress1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress1.JustifyFull = True
        Me.lblAddress1.Location = New System.Drawing.Point(26, 23)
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
        Me.lblName.Location = New System.Drawing.Point(26, 90)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(68, 12)
        Me.lblName.TabIndex = 571
        Me.lblName.Text = "氏名"
        '
        'txtShainName
        '
        Me.txtShainName.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtShainName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShainName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShainName.Location = New System.Drawing.Point(96, 82)
        Me.txtShainName.MaxLength = 62
        Me.txtShainName.Multiline = True
        Me.txtShainName.Name = "txtShainName"
        Me.txtShainName.ReadOnly = True
        Me.txtShainName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShainName.Size = New System.Drawing.Size(328, 40)
        Me.txtShainName.TabIndex = 52
        Me.txtShainName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtAddress2
        '
        Me.txtAddress2.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.Location = New System.Drawing.Point(96, 53)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtAddress2.Size = New System.Drawing.Size(328, 20)
        Me.txtAddress2.TabIndex = 51
        Me.txtAddress2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtAddress1
        '
        Me.txtAddress1.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.Location = New System.Drawing.Point(96, 34)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtAddress1.Size = New System.Drawing.Size(328, 20)
        Me.txtAddress1.TabIndex = 50
        Me.txtAddress1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLine41
        '
        Me.JalnorexLine41.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine41.LineWidth = 2
        Me.JalnorexLine41.Location = New System.Drawing.Point(0, 169)
        Me.JalnorexLine41.Name = "JalnorexLine41"
        Me.JalnorexLine41.Size = New System.Drawing.Size(485, 2)
        Me.JalnorexLine41.TabIndex = 250
        Me.JalnorexLine41.TabStop = False
        '
        'JalnorexLine39
        '
        Me.JalnorexLine39.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine39.LineWidth = 2
        Me.JalnorexLine39.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine39.Name = "JalnorexLine39"
        Me.JalnorexLine39.Size = New System.Drawing.Size(2, 170)
        Me.JalnorexLine39.TabIndex = 249
        Me.JalnorexLine39.TabStop = False
        '
        'lblTekiyo
        '
        Me.lblTekiyo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTekiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyo.Location = New System.Drawing.Point(5, 136)
        Me.lblTekiyo.Name = "lblTekiyo"
        Me.lblTekiyo.Size = New System.Drawing.Size(16, 28)
        Me.lblTekiyo.TabIndex = 230
        Me.lblTekiyo.Text = "摘要"
        '
        'lblChoshuGimusha
        '
        Me.lblChoshuGimusha.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoshuGimusha.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoshuGimusha.Location = New System.Drawing.Point(5, 37)
        Me.lblChoshuGimusha.Name = "lblChoshuGimusha"
        Me.lblChoshuGimusha.Size = New System.Drawing.Size(16, 64)
        Me.lblChoshuGimusha.TabIndex = 229
        Me.lblChoshuGimusha.Text = "徴収義務者"
        '
        'JalnorexLine20
        '
        Me.JalnorexLine20.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine20.Location = New System.Drawing.Point(0, 129)
        Me.JalnorexLine20.Name = "JalnorexLine20"
        Me.JalnorexLine20.Size = New System.Drawing.Size(484, 1)
        Me.JalnorexLine20.TabIndex = 175
        Me.JalnorexLine20.TabStop = False
        '
        'lblTel
        '
        Me.lblTel.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTel.Location = New System.Drawing.Point(220, 14)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(250, 16)
        Me.lblTel.TabIndex = 226
        Me.lblTel.Text = "（電話番号　　　　　　　　　　　　）"
        '
        'lblAddress2
        '
        Me.lblAddress2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAddress2.Location = New System.Drawing.Point(26, 42)
        Me.lblAddress2.Name = "lblAddress2"
        Me.lblAddress2.Size = New System.Drawing.Size(72, 12)
        Me.lblAddress2.TabIndex = 225
        Me.lblAddress2.Text = "（所在地）"
        '
        'lblMeisho
        '
        Me.lblMeisho.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblMeisho.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisho.JustifyFull = True
        Me.lblMeisho.Location = New System.Drawing.Point(26, 107)
        Me.lblMeisho.Name = "lblMeisho"
        Me.lblMeisho.Size = New System.Drawing.Size(72, 12)
        Me.lblMeisho.TabIndex = 224
        Me.lblMeisho.Text = "（名称）"
        '
        'JalnorexLine21
        '
        Me.JalnorexLine21.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine21.Location = New System.Drawing.Point(24, 0)
        Me.JalnorexLine21.Name = "JalnorexLine21"
        Me.JalnorexLine21.Size = New System.Drawing.Size(1, 170)
        Me.JalnorexLine21.TabIndex = 228
        Me.JalnorexLine21.TabStop = False
        '
        'JalnorexLine38
        '
        Me.JalnorexLine38.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine38.LineWidth = 2
        Me.JalnorexLine38.Location = New System.Drawing.Point(484, 0)
        Me.JalnorexLine38.Name = "JalnorexLine38"
        Me.JalnorexLine38.Size = New System.Drawing.Size(2, 171)
        Me.JalnorexLine38.TabIndex = 248
        Me.JalnorexLine38.TabStop = False
        '
        'JalnorexLine40
        '
        Me.JalnorexLine40.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.horizontal
        Me.JalnorexLine40.LineWidth = 2
        Me.JalnorexLine40.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine40.Name = "JalnorexLine40"
        Me.JalnorexLine40.Size = New System.Drawing.Size(485, 2)
        Me.JalnorexLine40.TabIndex = 248
        Me.JalnorexLine40.TabStop = False
        '
        'lblDono
        '
        Me.lblDono.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblDono.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDono.Location = New System.Drawing.Point(424, 96)
        Me.lblDono.Name = "lblDono"
        Me.lblDono.Size = New System.Drawing.Size(64, 13)
        Me.lblDono.TabIndex = 570
        Me.lblDono.Text = "様(御中)"
        '
        'pnlNofushoTokurei1
        '
        Me.pnlNofushoTokurei1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine11)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine17)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine32)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine47)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine16)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoKakuteiDate)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoDateFrom)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoDateTo)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtZeiriDateFrom)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtZeiriDateTo)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtTaishokuDateFrom)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtTaishokuDateTo)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtShoyoDateFrom)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtShoyoDateTo)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtKyuyoDateFrom)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtKyuyoDateTo)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine51)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblYakuinShoyo3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblZeiri4)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblTaishokuShikyu3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblShoyo3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblBokyuKyuyo3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtKyuyoShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtShoyoShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtHiyatoiShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtKyuyoZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtShoyoZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtZeiriJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtTaishokuJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtHiyatoiJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtShoyoJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtKyuyoJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine12)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtChoseiFusokuZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtZeiriZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtTaishokuZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtYakuinShoyoShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblYakuinShoyoKakuteiDate2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblYakuinShoyoKakuteiDate1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine10)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblYakuinShoyo2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblYakuinShoyo1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblZeiri3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblZeiri2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblZeiri1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblTaishokuShikyu2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblTaishokuShikyu1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblHiyatoiShikyu3)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblHiyatoiShikyu2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblHiyatoiShikyu1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblShoyoDate2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblShoyo1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblBokyuKyuyo2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblBokyuKyuyo1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine49)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine13)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine14)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine48)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine46)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblKbn)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblShiharaiDate)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblJinin)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine33)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtZeiriShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtTaishokuShikyu)
        Me.pnlNofushoTokurei1.Controls.Add(Me.txtHiyatoiZei)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblZeigaku)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblShikyuGaku)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine8)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine15)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine9)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine19)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine22)
        Me.pnlNofushoTokurei1.Controls.Add(Me.JalnorexLine23)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblChoseiFusokuZei1)
        Me.pnlNofushoTokurei1.Controls.Add(Me.lblChoseiFusokuZei2)
        Me.pnlNofushoTokurei1.Controls.Add(Me.linNofuBackColor)
        Me.pnlNofushoTokurei1.Location = New System.Drawing.Point(5, 46)
        Me.pnlNofushoTokurei1.Name = "pnlNofushoTokurei1"
        Me.pnlNofushoTokurei1.Size = New System.Drawing.Size(998, 253)
        Me.pnlNofushoTokurei1.TabIndex = 13
        Me.pnlNofushoTokurei1.TabStop = True
        '
        'JalnorexLine11
        '
        Me.JalnorexLine11.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.JalnorexLine11.LineWidth = 2
        Me.JalnorexLine11.Location = New System.Drawing.Point(616, 218)
        Me.JalnorexLine11.Name = "JalnorexLine11"
        Me.JalnorexLine11.Size = New System.Drawing.Size(2, 86)
        Me.JalnorexLine11.TabIndex = 561
        Me.JalnorexLine11.TabStop = False
        '
        'JalnorexLine17
        '
        Me.JalnorexLine17.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.JalnorexLine17.LineColor = System.Drawing.Color.Transparent
    End Sub

End Class

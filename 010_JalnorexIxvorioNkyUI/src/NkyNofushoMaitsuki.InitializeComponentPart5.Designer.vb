Partial Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtZeiriShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtZeiriShikyu.Value = Nothing
        Me.txtTaishokuShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValueToNull
        Me.txtTaishokuShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuShikyu.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuShikyu.Location = New System.Drawing.Point(446, 127)
        Me.txtTaishokuShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtTaishokuShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtTaishokuShikyu.Name = "txtTaishokuShikyu"
        Me.txtTaishokuShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtTaishokuShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtTaishokuShikyu.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinOrder.ItemValue, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuShikyu.TabIndex = 20
        Me.txtTaishokuShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtTaishokuShikyu.Value = Nothing
        Me.txtHiyatoiZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiZei.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValueToNull
        Me.txtHiyatoiZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiZei.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiZei.Location = New System.Drawing.Point(596, 94)
        Me.txtHiyatoiZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtHiyatoiZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtHiyatoiZei.Name = "txtHiyatoiZei"
        Me.txtHiyatoiZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtHiyatoiZei.Size = New System.Drawing.Size(126, 20)
        Me.txtHiyatoiZei.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinOrder.ItemValue, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiZei.TabIndex = 17
        Me.txtHiyatoiZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtHiyatoiZei.Value = Nothing
        Me.lblZeigaku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeigaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeigaku.JustifyFull = True
        Me.lblZeigaku.Location = New System.Drawing.Point(612, 4)
        Me.lblZeigaku.Name = "lblZeigaku"
        Me.lblZeigaku.Size = New System.Drawing.Size(96, 16)
        Me.lblZeigaku.TabIndex = 486
        Me.lblZeigaku.Text = "税額"
        Me.lblShikyuGaku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShikyuGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuGaku.JustifyFull = True
        Me.lblShikyuGaku.Location = New System.Drawing.Point(444, 4)
        Me.lblShikyuGaku.Name = "lblShikyuGaku"
        Me.lblShikyuGaku.Size = New System.Drawing.Size(128, 16)
        Me.lblShikyuGaku.TabIndex = 485
        Me.lblShikyuGaku.Text = "支給額"
        Me.JalnorexLine8.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine8.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine8.LineWidth = 2
        Me.JalnorexLine8.Location = New System.Drawing.Point(732, 0)
        Me.JalnorexLine8.Name = "JalnorexLine8"
        Me.JalnorexLine8.Size = New System.Drawing.Size(2, 338)
        Me.JalnorexLine8.TabIndex = 498
        Me.JalnorexLine8.TabStop = False
        Me.JalnorexLine15.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine15.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine15.Location = New System.Drawing.Point(0, 20)
        Me.JalnorexLine15.Name = "JalnorexLine15"
        Me.JalnorexLine15.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine15.TabIndex = 504
        Me.JalnorexLine15.TabStop = False
        Me.JalnorexLine19.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine19.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine19.LineWidth = 2
        Me.JalnorexLine19.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine19.Name = "JalnorexLine19"
        Me.JalnorexLine19.Size = New System.Drawing.Size(2, 253)
        Me.JalnorexLine19.TabIndex = 494
        Me.JalnorexLine19.TabStop = False
        Me.JalnorexLine16.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine16.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine16.LineWidth = 2
        Me.JalnorexLine16.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine16.Name = "JalnorexLine16"
        Me.JalnorexLine16.Size = New System.Drawing.Size(732, 2)
        Me.JalnorexLine16.TabIndex = 505
        Me.JalnorexLine16.TabStop = False
        Me.JalnorexLine22.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine22.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine22.LineWidth = 3
        Me.JalnorexLine22.Location = New System.Drawing.Point(432, 0)
        Me.JalnorexLine22.Name = "JalnorexLine22"
        Me.JalnorexLine22.Size = New System.Drawing.Size(3, 219)
        Me.JalnorexLine22.TabIndex = 496
        Me.JalnorexLine22.TabStop = False
        Me.JalnorexLine23.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine23.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine23.LineWidth = 3
        Me.JalnorexLine23.Location = New System.Drawing.Point(98, 0)
        Me.JalnorexLine23.Name = "JalnorexLine23"
        Me.JalnorexLine23.Size = New System.Drawing.Size(3, 253)
        Me.JalnorexLine23.TabIndex = 495
        Me.JalnorexLine23.TabStop = False
        Me.JalnorexLine17.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.JalnorexLine17.LineColor = System.Drawing.Color.Transparent
        Me.JalnorexLine17.LineType = Framework.UI.JalnorexLine.LineTypes.Paper
        Me.JalnorexLine17.Location = New System.Drawing.Point(320, 220)
        Me.JalnorexLine17.Name = "JalnorexLine17"
        Me.JalnorexLine17.Size = New System.Drawing.Size(174, 33)
        Me.JalnorexLine17.TabIndex = 563
        Me.JalnorexLine17.TabStop = False
        Me.pnlSeiriNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlSeiriNo.Controls.Add(Me.txtNofushoNumber)
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine34)
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine30)
        Me.pnlSeiriNo.Controls.Add(Me.JalnorexLine29)
        Me.pnlSeiriNo.Controls.Add(Me.lblNofushoNumber)
        Me.pnlSeiriNo.Location = New System.Drawing.Point(631, 4)
        Me.pnlSeiriNo.Name = "pnlSeiriNo"
        Me.pnlSeiriNo.Size = New System.Drawing.Size(108, 41)
        Me.pnlSeiriNo.TabIndex = 5
        Me.pnlSeiriNo.TabStop = True
        Me.txtNofushoNumber.DisabledForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNofushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtNofushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNofushoNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtNofushoNumber.Location = New System.Drawing.Point(17, 18)
        Me.txtNofushoNumber.MaxLength = 8
        Me.txtNofushoNumber.Name = "txtNofushoNumber"
        Me.txtNofushoNumber.ReadOnly = True
        Me.txtNofushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtNofushoNumber.Size = New System.Drawing.Size(72, 20)
        Me.txtNofushoNumber.TabIndex = 6
        Me.txtNofushoNumber.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.JalnorexLine34.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine34.LineWidth = 2
        Me.JalnorexLine34.Location = New System.Drawing.Point(1, 0)
        Me.JalnorexLine34.Name = "JalnorexLine34"
        Me.JalnorexLine34.Size = New System.Drawing.Size(106, 2)
        Me.JalnorexLine34.TabIndex = 245
        Me.JalnorexLine34.TabStop = False
        Me.JalnorexLine30.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine30.LineWidth = 2
        Me.JalnorexLine30.Location = New System.Drawing.Point(105, 1)
        Me.JalnorexLine30.Name = "JalnorexLine30"
        Me.JalnorexLine30.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine30.TabIndex = 244
        Me.JalnorexLine30.TabStop = False
        Me.JalnorexLine29.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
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
        Me.pnlZeimusho.Location = New System.Drawing.Point(291, 4)
        Me.pnlZeimusho.Name = "pnlZeimusho"
        Me.pnlZeimusho.Size = New System.Drawing.Size(241, 41)
        Me.pnlZeimusho.TabIndex = 4
        Me.pnlZeimusho.TabStop = True
        Me.lblZeimushoNumber3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeimushoNumber3.Location = New System.Drawing.Point(158, 21)
        Me.lblZeimushoNumber3.Name = "lblZeimushoNumber3"
        Me.lblZeimushoNumber3.Size = New System.Drawing.Size(29, 23)
        Me.lblZeimushoNumber3.TabIndex = 253
        Me.lblZeimushoNumber3.Text = "000"
        Me.txtZeimushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeimushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeimushoNumber.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZeimushoNumber.Location = New System.Drawing.Point(188, 18)
        Me.txtZeimushoNumber.MaxLength = 5
        Me.txtZeimushoNumber.Name = "txtZeimushoNumber"
        Me.txtZeimushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtZeimushoNumber.Size = New System.Drawing.Size(46, 20)
        Me.txtZeimushoNumber.TabIndex = 5
        Me.JalnorexLine37.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine37.Location = New System.Drawing.Point(145, 0)
        Me.JalnorexLine37.Name = "JalnorexLine37"
        Me.JalnorexLine37.Size = New System.Drawing.Size(112, 1)
        Me.JalnorexLine37.TabIndex = 252
        Me.JalnorexLine37.TabStop = False
        Me.JalnorexLine4.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine4.LineWidth = 2
        Me.JalnorexLine4.Location = New System.Drawing.Point(1, 0)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(144, 2)
        Me.JalnorexLine4.TabIndex = 251
        Me.JalnorexLine4.TabStop = False
        Me.JalnorexLine5.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine5.Location = New System.Drawing.Point(240, 0)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(1, 48)
        Me.JalnorexLine5.TabIndex = 250
        Me.JalnorexLine5.TabStop = False
        Me.JalnorexLine6.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine6.LineWidth = 2
        Me.JalnorexLine6.Location = New System.Drawing.Point(145, 0)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine6.TabIndex = 249
        Me.JalnorexLine6.TabStop = False
        Me.JalnorexLine7.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine7.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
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
        Me.txtZeimushoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeimushoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZeimushoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtZeimushoName.Location = New System.Drawing.Point(9, 18)
        Me.txtZeimushoName.MaxLength = 10
        Me.txtZeimushoName.Name = "txtZeimushoName"
        Me.txtZeimushoName.ReadOnly = True
        Me.txtZeimushoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtZeimushoName.Size = New System.Drawing.Size(88, 20)
        Me.txtZeimushoName.TabIndex = 4
        Me.txtZeimushoName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.pnlNendo.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNendo.Controls.Add(Me.JalnorexLine1)
        Me.pnlNendo.Controls.Add(Me.JalnorexLine2)
        Me.pnlNendo.Controls.Add(Me.JalnorexLine3)
        Me.pnlNendo.Controls.Add(Me.lblJigyoNendoGengo)
        Me.pnlNendo.Controls.Add(Me.lblJigyoNendo)
        Me.pnlNendo.Controls.Add(Me.txtJigyoNendo)
        Me.pnlNendo.Location = New System.Drawing.Point(144, 4)
        Me.pnlNendo.Name = "pnlNendo"
        Me.pnlNendo.Size = New System.Drawing.Size(66, 41)
        Me.pnlNendo.TabIndex = 3
        Me.pnlNendo.TabStop = True
        Me.JalnorexLine1.LineType = Framework.UI.JalnorexLine.LineTypes.ThinLines
        Me.JalnorexLine1.LineWidth = 2
        Me.JalnorexLine1.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(64, 2)
        Me.JalnorexLine1.TabIndex = 247
        Me.JalnorexLine1.TabStop = False
        Me.JalnorexLine2.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
        Me.JalnorexLine2.LineWidth = 2
        Me.JalnorexLine2.Location = New System.Drawing.Point(64, 0)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(2, 48)
        Me.JalnorexLine2.TabIndex = 246
        Me.JalnorexLine2.TabStop = False
        Me.JalnorexLine3.LineType = Framework.UI.JalnorexLine.LineTypes.ShortLines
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
        Me.txtJigyoNendo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJigyoNendo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoNendo.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValueToNull
        Me.txtJigyoNendo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtJigyoNendo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoNendo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoNendo.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtJigyoNendo.Location = New System.Drawing.Point(23, 18)
        Me.txtJigyoNendo.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJigyoNendo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoNendo.Name = "txtJigyoNendo"
        Me.txtJigyoNendo.ReadOnly = True
        Me.txtJigyoNendo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.Add, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Subtract, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Multiply, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.Divide, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtJigyoNendo.Size = New System.Drawing.Size(20, 20)
        Me.txtJigyoNendo.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.SpinOrder.ItemValue, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoNendo.TabIndex = 3
        Me.txtJigyoNendo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtJigyoNendo.Value = Nothing
        Me.JalnorexLine52.LineType = Framework.UI.JalnorexLine.LineTypes.Paper
        Me.JalnorexLine52.LineWidth = 2
        Me.JalnorexLine52.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine52.Name = "JalnorexLine52"
        Me.JalnorexLine52.Size = New System.Drawing.Size(886, 476)
        Me.JalnorexLine52.TabIndex = 1694
        Me.JalnorexLine52.TabStop = False
        Me.lblShukeiTsuki2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiTsuki2.Location = New System.Drawing.Point(404, 19)
        Me.lblShukeiTsuki2.Name = "lblShukeiTsuki2"
        Me.lblShukeiTsuki2.Size = New System.Drawing.Size(20, 16)
        Me.lblShukeiTsuki2.TabIndex = 1700
        Me.lblShukeiTsuki2.Text = "月"
        Me.btnShukeiTsuki.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShukeiTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShukeiTsuki.Location = New System.Drawing.Point(450, 15)
        Me.btnShukeiTsuki.Name = "btnShukeiTsuki"
        Me.btnShukeiTsuki.Size = New System.Drawing.Size(48, 24)
        Me.btnShukeiTsuki.TabIndex = 1696
        Me.btnShukeiTsuki.Text = "集計"
        Me.btnShukeiTsuki.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.cboShukeiTsuki.ControlEffect = GrapeCity.Win.Input.ControlEffect.External
        Me.cboShukeiTsuki.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShukeiTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShukeiTsuki.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShukeiTsuki.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, Nothing, Nothing, Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 1", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 2", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 3", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 4", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 5", Nothing, "5", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 6", Nothing, "6", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 7", Nothing, "7", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 8", Nothing, "8", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 9", Nothing, "9", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "10", Nothing, "10", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "11", Nothing, "11", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "12", Nothing, "12", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShukeiTsuki.Location = New System.Drawing.Point(354, 16)
        Me.cboShukeiTsuki.MaxLength = 2
        Me.cboShukeiTsuki.MenuCenterEnabled = True
        Me.cboShukeiTsuki.MenuLeftEnabled = True
        Me.cboShukeiTsuki.MenuRightEnabled = True
        Me.cboShukeiTsuki.Name = "cboShukeiTsuki"
        Me.cboShukeiTsuki.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboShukeiTsuki.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.PreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboShukeiTsuki.Size = New System.Drawing.Size(42, 20)
        Me.cboShukeiTsuki.TabIndex = 1695
        Me.cboShukeiTsuki.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.cboShukeiTsuki.Value = ""
        Me.lblShukeiTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiTsuki.Location = New System.Drawing.Point(236, 19)
        Me.lblShukeiTsuki.Name = "lblShukeiTsuki"
        Me.lblShukeiTsuki.Size = New System.Drawing.Size(112, 16)
        Me.lblShukeiTsuki.TabIndex = 1699
        Me.lblShukeiTsuki.Text = "給料･賞与集計月"
        '
        'NkyNofushoMaitsuki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gpbNofushoInyoDataKbn)
        Me.Controls.Add(Me.pnlNofushoMaitsuki)
        Me.Controls.Add(Me.lblShukeiTsuki2)
        Me.Controls.Add(Me.btnShukeiTsuki)
        Me.Controls.Add(Me.cboShukeiTsuki)
        Me.Controls.Add(Me.lblShukeiTsuki)
        Me.Name = "NkyNofushoMaitsuki"
        Me.Size = New System.Drawing.Size(889, 518)
        CType(Me.gpbNofushoInyoDataKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNofushoInyoDataKbn.ResumeLayout(False)
        CType(Me.cboNofushoInyoDataKbn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNofushoInyoDataKbn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoMaitsuki.ResumeLayout(False)
        CType(Me.cboYoshiSofuYohiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiChokaZeiOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZenMiseisan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoMaitsuki4.ResumeLayout(False)
        CType(Me.txtMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoMaitsuki2.ResumeLayout(False)
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiChokaZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntaizei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHonzei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoMaitsuki3.ResumeLayout(False)
        CType(Me.txtMiseisan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYubinNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoMaitsuki1.ResumeLayout(False)
        CType(Me.txtKyuyoShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHiyatoiShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakuinShoyoJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZeiriJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaishokuJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHiyatoiJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoJinin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiFusokuZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakuinShoyoZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZeiriZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaishokuZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakuinShoyoShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZeiriShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTaishokuShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHiyatoiZei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeiriNo.ResumeLayout(False)
        CType(Me.txtNofushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlZeimusho.ResumeLayout(False)
        CType(Me.txtZeimushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZeimushoName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNendo.ResumeLayout(False)
        CType(Me.txtJigyoNendo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShukeiTsuki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

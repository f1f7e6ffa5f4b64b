Partial Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lblZeigaku
        '
        Me.lblZeigaku.Size = New System.Drawing.Size(96, 16)
        Me.lblZeigaku.TabIndex = 486
        Me.lblZeigaku.Text = "税額"
        '
        'lblShikyuGaku
        '
        Me.lblShikyuGaku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShikyuGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuGaku.JustifyFull = True
        Me.lblShikyuGaku.Location = New System.Drawing.Point(589, 4)
        Me.lblShikyuGaku.Name = "lblShikyuGaku"
        Me.lblShikyuGaku.Size = New System.Drawing.Size(128, 16)
        Me.lblShikyuGaku.TabIndex = 485
        Me.lblShikyuGaku.Text = "支給額"
        '
        'JalnorexLine8
        '
        Me.JalnorexLine8.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.JalnorexLine8.LineWidth = 2
        Me.JalnorexLine8.Location = New System.Drawing.Point(854, 0)
        Me.JalnorexLine8.Name = "JalnorexLine8"
        Me.JalnorexLine8.Size = New System.Drawing.Size(2, 338)
        Me.JalnorexLine8.TabIndex = 498
        Me.JalnorexLine8.TabStop = False
        '
        'JalnorexLine15
        '
        Me.JalnorexLine15.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine15.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizontalLine
        Me.JalnorexLine15.Location = New System.Drawing.Point(0, 20)
        Me.JalnorexLine15.Name = "JalnorexLine15"
        Me.JalnorexLine15.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine15.TabIndex = 504
        Me.JalnorexLine15.TabStop = False
        '
        'JalnorexLine9
        '
        Me.JalnorexLine9.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.JalnorexLine9.LineWidth = 3
        Me.JalnorexLine9.Location = New System.Drawing.Point(719, 0)
        Me.JalnorexLine9.Name = "JalnorexLine9"
        Me.JalnorexLine9.Size = New System.Drawing.Size(3, 304)
        Me.JalnorexLine9.TabIndex = 497
        Me.JalnorexLine9.TabStop = False
        '
        'JalnorexLine19
        '
        Me.JalnorexLine19.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine19.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.JalnorexLine19.LineWidth = 2
        Me.JalnorexLine19.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine19.Name = "JalnorexLine19"
        Me.JalnorexLine19.Size = New System.Drawing.Size(2, 253)
        Me.JalnorexLine19.TabIndex = 494
        Me.JalnorexLine19.TabStop = False
        '
        'JalnorexLine22
        '
        Me.JalnorexLine22.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine22.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.JalnorexLine22.LineWidth = 3
        Me.JalnorexLine22.Location = New System.Drawing.Point(584, 0)
        Me.JalnorexLine22.Name = "JalnorexLine22"
        Me.JalnorexLine22.Size = New System.Drawing.Size(3, 219)
        Me.JalnorexLine22.TabIndex = 496
        Me.JalnorexLine22.TabStop = False
        '
        'JalnorexLine23
        '
        Me.JalnorexLine23.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine23.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.JalnorexLine23.LineWidth = 3
        Me.JalnorexLine23.Location = New System.Drawing.Point(98, 0)
        Me.JalnorexLine23.Name = "JalnorexLine23"
        Me.JalnorexLine23.Size = New System.Drawing.Size(3, 253)
        Me.JalnorexLine23.TabIndex = 495
        Me.JalnorexLine23.TabStop = False
        '
        'lblChoseiFusokuZei1
        '
        Me.lblChoseiFusokuZei1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiFusokuZei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiFusokuZei1.JustifyFull = True
        Me.lblChoseiFusokuZei1.Location = New System.Drawing.Point(624, 220)
        Me.lblChoseiFusokuZei1.Name = "lblChoseiFusokuZei1"
        Me.lblChoseiFusokuZei1.Size = New System.Drawing.Size(88, 12)
        Me.lblChoseiFusokuZei1.TabIndex = 564
        Me.lblChoseiFusokuZei1.Text = "年末調整による"
        '
        'lblChoseiFusokuZei2
        '
        Me.lblChoseiFusokuZei2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiFusokuZei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiFusokuZei2.JustifyFull = True
        Me.lblChoseiFusokuZei2.Location = New System.Drawing.Point(624, 236)
        Me.lblChoseiFusokuZei2.Name = "lblChoseiFusokuZei2"
        Me.lblChoseiFusokuZei2.Size = New System.Drawing.Size(88, 13)
        Me.lblChoseiFusokuZei2.TabIndex = 565
        Me.lblChoseiFusokuZei2.Text = "不足税額(04)"
        '
        'linNofuBackColor
        '
        Me.linNofuBackColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.linNofuBackColor.LineColor = System.Drawing.Color.Transparent
        Me.linNofuBackColor.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.AllLine
        Me.linNofuBackColor.Location = New System.Drawing.Point(858, 0)
        Me.linNofuBackColor.Name = "linNofuBackColor"
        Me.linNofuBackColor.Size = New System.Drawing.Size(139, 252)
        Me.linNofuBackColor.TabIndex = 177
        Me.linNofuBackColor.TabStop = False
        '
        'JalnorexLine52
        '
        Me.JalnorexLine52.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.AllLine
        Me.JalnorexLine52.LineWidth = 2
        Me.JalnorexLine52.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine52.Name = "JalnorexLine52"
        Me.JalnorexLine52.Size = New System.Drawing.Size(1008, 478)
        Me.JalnorexLine52.TabIndex = 1694
        Me.JalnorexLine52.TabStop = False
        '
        'pnlShukeiKkn
        '
        Me.pnlShukeiKkn.Controls.Add(Me.optShukeiKknShimo)
        Me.pnlShukeiKkn.Controls.Add(Me.optShukeiKknKami)
        Me.pnlShukeiKkn.Location = New System.Drawing.Point(336, 13)
        Me.pnlShukeiKkn.Name = "pnlShukeiKkn"
        Me.pnlShukeiKkn.Size = New System.Drawing.Size(112, 25)
        Me.pnlShukeiKkn.TabIndex = 1702
        Me.pnlShukeiKkn.TabStop = True
        '
        'optShukeiKknShimo
        '
        Me.optShukeiKknShimo.AutoCheck = False
        Me.optShukeiKknShimo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShukeiKknShimo.Location = New System.Drawing.Point(56, 5)
        Me.optShukeiKknShimo.Name = "optShukeiKknShimo"
        Me.optShukeiKknShimo.Size = New System.Drawing.Size(50, 18)
        Me.optShukeiKknShimo.TabIndex = 1
        Me.optShukeiKknShimo.TabStop = True
        Me.optShukeiKknShimo.Text = "下期"
        '
        'optShukeiKknKami
        '
        Me.optShukeiKknKami.AutoCheck = False
        Me.optShukeiKknKami.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShukeiKknKami.Location = New System.Drawing.Point(4, 5)
        Me.optShukeiKknKami.Name = "optShukeiKknKami"
        Me.optShukeiKknKami.Size = New System.Drawing.Size(50, 18)
        Me.optShukeiKknKami.TabIndex = 0
        Me.optShukeiKknKami.TabStop = True
        Me.optShukeiKknKami.Text = "上期"
        '
        'lblShukeiKknToTsuki
        '
        Me.lblShukeiKknToTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiKknToTsuki.Location = New System.Drawing.Point(590, 19)
        Me.lblShukeiKknToTsuki.Name = "lblShukeiKknToTsuki"
        Me.lblShukeiKknToTsuki.Size = New System.Drawing.Size(20, 16)
        Me.lblShukeiKknToTsuki.TabIndex = 1711
        Me.lblShukeiKknToTsuki.Text = "月"
        '
        'lblShukeiKknFromTsuki
        '
        Me.lblShukeiKknFromTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiKknFromTsuki.Location = New System.Drawing.Point(501, 19)
        Me.lblShukeiKknFromTsuki.Name = "lblShukeiKknFromTsuki"
        Me.lblShukeiKknFromTsuki.Size = New System.Drawing.Size(20, 16)
        Me.lblShukeiKknFromTsuki.TabIndex = 1710
        Me.lblShukeiKknFromTsuki.Text = "月"
        '
        'btnShukeiKkn
        '
        Me.btnShukeiKkn.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShukeiKkn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShukeiKkn.Location = New System.Drawing.Point(609, 14)
        Me.btnShukeiKkn.Name = "btnShukeiKkn"
        Me.btnShukeiKkn.Size = New System.Drawing.Size(48, 24)
        Me.btnShukeiKkn.TabIndex = 1705
        Me.btnShukeiKkn.Text = "集計"
        Me.btnShukeiKkn.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboShukeiKknTo
        '
        Me.cboShukeiKknTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboShukeiKknTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShukeiKknTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShukeiKknTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShukeiKknTo.Location = New System.Drawing.Point(545, 16)
        Me.cboShukeiKknTo.MaxLength = 2
        Me.cboShukeiKknTo.MenuCenterEnabled = True
        Me.cboShukeiKknTo.MenuLeftEnabled = True
        Me.cboShukeiKknTo.MenuRightEnabled = True
        Me.cboShukeiKknTo.Name = "cboShukeiKknTo"
        Me.cboShukeiKknTo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboShukeiKknTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboShukeiKknTo.Size = New System.Drawing.Size(42, 20)
        Me.cboShukeiKknTo.TabIndex = 1704
        Me.cboShukeiKknTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShukeiKknTo.Value = ""
        '
        'lblShukeiKkn2
        '
        Me.lblShukeiKkn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiKkn2.Location = New System.Drawing.Point(523, 19)
        Me.lblShukeiKkn2.Name = "lblShukeiKkn2"
        Me.lblShukeiKkn2.Size = New System.Drawing.Size(24, 16)
        Me.lblShukeiKkn2.TabIndex = 1709
        Me.lblShukeiKkn2.Text = "～"
        '
        'cboShukeiKknFrom
        '
        Me.cboShukeiKknFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboShukeiKknFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShukeiKknFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShukeiKknFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShukeiKknFrom.Location = New System.Drawing.Point(454, 16)
        Me.cboShukeiKknFrom.MaxLength = 2
        Me.cboShukeiKknFrom.MenuCenterEnabled = True
        Me.cboShukeiKknFrom.MenuLeftEnabled = True
        Me.cboShukeiKknFrom.MenuRightEnabled = True
        Me.cboShukeiKknFrom.Name = "cboShukeiKknFrom"
        Me.cboShukeiKknFrom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboShukeiKknFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.FocusNext, GrapeCity.Win.Input.KeyActions.FocusPrevious})
        Me.cboShukeiKknFrom.Size = New System.Drawing.Size(42, 20)
        Me.cboShukeiKknFrom.TabIndex = 1703
        Me.cboShukeiKknFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShukeiKknFrom.Value = ""
        '
        'lblShukeiKkn1
        '
        Me.lblShukeiKkn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShukeiKkn1.Location = New System.Drawing.Point(214, 19)
        Me.lblShukeiKkn1.Name = "lblShukeiKkn1"
        Me.lblShukeiKkn1.Size = New System.Drawing.Size(120, 16)
        Me.lblShukeiKkn1.TabIndex = 1708
        Me.lblShukeiKkn1.Text = "給料･賞与集計期間"
        '
        'NkyNofushoTokurei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gpbNofushoInyoDataKbn)
        Me.Controls.Add(Me.pnlNofushoTokurei)
        Me.Controls.Add(Me.pnlShukeiKkn)
        Me.Controls.Add(Me.lblShukeiKknToTsuki)
        Me.Controls.Add(Me.lblShukeiKknFromTsuki)
        Me.Controls.Add(Me.btnShukeiKkn)
        Me.Controls.Add(Me.cboShukeiKknTo)
        Me.Controls.Add(Me.lblShukeiKkn2)
        Me.Controls.Add(Me.cboShukeiKknFrom)
        Me.Controls.Add(Me.lblShukeiKkn1)
        Me.Name = "NkyNofushoTokurei"
        Me.Size = New System.Drawing.Size(1009, 521)
        CType(Me.gpbNofushoInyoDataKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNofushoInyoDataKbn.ResumeLayout(False)
        CType(Me.cboNofushoInyoDataKbn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboNofushoInyoDataKbn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoTokurei.ResumeLayout(False)
        CType(Me.cboYoshiSofuYohiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiChokaZeiOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZenMiseisan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoTokurei4.ResumeLayout(False)
        CType(Me.txtMonthTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMonthFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYearFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlZeimusho.ResumeLayout(False)
        CType(Me.txtZeimushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZeimushoName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSeiriNo.ResumeLayout(False)
        CType(Me.txtNofushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNendo.ResumeLayout(False)
        CType(Me.txtJigyoNendo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoTokurei2.ResumeLayout(False)
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiChokaZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntaizei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHonzei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoTokurei3.ResumeLayout(False)
        CType(Me.txtMiseisan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYubinNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNofushoTokurei1.ResumeLayout(False)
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
        Me.pnlShukeiKkn.ResumeLayout(False)
        CType(Me.cboShukeiKknTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShukeiKknFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

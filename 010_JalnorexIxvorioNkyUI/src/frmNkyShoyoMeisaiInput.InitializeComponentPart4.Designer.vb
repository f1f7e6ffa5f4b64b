Partial Public Class frmNkyShoyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtComment.Location = New System.Drawing.Point(608, 176)
        Me.txtComment.MaxLength = 50
        Me.txtComment.MaxRow = 2
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtComment.Size = New System.Drawing.Size(360, 36)
        Me.txtComment.TabIndex = 9
        Me.txtComment.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Information, 5000, False)
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainCode.Format = "aA9"
        Me.txtShainCode.HighlightText = True
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(130, 120)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveToNext, GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 18)
        Me.txtShainCode.TabIndex = 6
        Me.txtShainCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        'UltraLabelでは背景はBackColorInternalを使わないとデザイン画面で反映されない
        appearance55.FontData.BoldAsString = "True"
        Me.lblShainName.Appearance = appearance55
        Me.lblShainName.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(194, 120)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(276, 18)
        Me.lblShainName.TabIndex = 544
        'UltraLabelでは背景はBackColorInternalを使わないとデザイン画面で反映されない
        Me.lblBukaName.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBukaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaName.Location = New System.Drawing.Point(202, 144)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(216, 14)
        Me.lblBukaName.TabIndex = 543
        'UltraLabelでは背景はBackColorInternalを使わないとデザイン画面で反映されない
        Me.lblShainCode.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.Location = New System.Drawing.Point(34, 120)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(104, 18)
        Me.lblShainCode.TabIndex = 545
        Me.lblShainCode.Text = "社員コード："
        'UltraLabelでは背景はBackColorInternalを使わないとデザイン画面で反映されない
        appearance56.BorderColor = System.Drawing.Color.DarkBlue
        Me.gpbShainCode.Appearance = appearance56
        Me.gpbShainCode.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gpbShainCode.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.gpbShainCode.Location = New System.Drawing.Point(26, 108)
        Me.gpbShainCode.Name = "gpbShainCode"
        Me.gpbShainCode.Size = New System.Drawing.Size(448, 52)
        Me.gpbShainCode.TabIndex = 6
        '
        'optKai6
        '
        Me.optKai6.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai6.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai6.Checked = True
        Me.optKai6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai6.Location = New System.Drawing.Point(486, 54)
        Me.optKai6.Name = "optKai6"
        Me.optKai6.Size = New System.Drawing.Size(65, 24)
        Me.optKai6.TabIndex = 200
        Me.optKai6.TabStop = True
        Me.optKai6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai6.UseVisualStyleBackColor = False
        Me.optKai6.Visible = False
        '
        'lblShoyoMessage
        '
        Me.lblShoyoMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoMessage.Location = New System.Drawing.Point(24, 496)
        Me.lblShoyoMessage.Name = "lblShoyoMessage"
        Me.lblShoyoMessage.Size = New System.Drawing.Size(218, 16)
        Me.lblShoyoMessage.TabIndex = 547
        Me.lblShoyoMessage.Text = "賞与年度累計額（4月～3月)："
        'UltraLabelでは背景はBackColorInternalを使わないとデザイン画面で反映されない
        appearance57.TextHAlignAsString = "Center"
        appearance57.TextVAlignAsString = "Middle"
        Me.lblMode.Appearance = appearance57
        Me.lblMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMode.Location = New System.Drawing.Point(318, 80)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(152, 24)
        Me.lblMode.TabIndex = 1701
        Me.lblMode.Text = "確認登録モード"
        appearance58.TextHAlignAsString = "Center"
        appearance58.TextVAlignAsString = "Middle"
        Me.lblMitoroku.Appearance = appearance58
        Me.lblMitoroku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMitoroku.Location = New System.Drawing.Point(464, 84)
        Me.lblMitoroku.Name = "lblMitoroku"
        Me.lblMitoroku.Size = New System.Drawing.Size(120, 20)
        Me.lblMitoroku.TabIndex = 1702
        Me.lblMitoroku.Text = "【明細未登録】"
        Me.lblMitoroku.Visible = False
        appearance60.TextVAlignAsString = "Middle"
        Me.lblHosoku.Appearance = appearance60
        Me.lblHosoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHosoku.Location = New System.Drawing.Point(358, 428)
        Me.lblHosoku.Name = "lblHosoku"
        Me.lblHosoku.Size = New System.Drawing.Size(286, 32)
        Me.lblHosoku.TabIndex = 1703
        Me.lblHosoku.Text = "※入力したデータを登録する場合は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ［確認］を押してください。"
        Me.lblHosoku.Visible = False
        '
        'lblTorokuMeisai
        '
        Me.lblTorokuMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorokuMeisai.Location = New System.Drawing.Point(761, 84)
        Me.lblTorokuMeisai.Name = "lblTorokuMeisai"
        Me.lblTorokuMeisai.Size = New System.Drawing.Size(199, 19)
        Me.lblTorokuMeisai.TabIndex = 1704
        '
        'txtGetsujiGenzeiZanCode
        '
        Me.txtGetsujiGenzeiZanCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiZanCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtGetsujiGenzeiZanCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiZanCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiZanCode.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiZanCode.Location = New System.Drawing.Point(884, 373)
        Me.txtGetsujiGenzeiZanCode.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.Name = "txtGetsujiGenzeiZanCode"
        Me.txtGetsujiGenzeiZanCode.ReadOnly = True
        Me.txtGetsujiGenzeiZanCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveToNext, GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtGetsujiGenzeiZanCode.Size = New System.Drawing.Size(85, 22)
        Me.txtGetsujiGenzeiZanCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanCode.TabIndex = 16
        Me.txtGetsujiGenzeiZanCode.TabStop = False
        Me.txtGetsujiGenzeiZanCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtGetsujiGenzeiZanCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGetsujiGenzeiZanCode.Value = Nothing
        '
        'txtGetsujiGenzeiGakuCode
        '
        Me.txtGetsujiGenzeiGakuCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiGakuCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.ClearAction = GrapeCity.Win.Input.ClearAction.MinValue
        Me.txtGetsujiGenzeiGakuCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiGakuCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiGakuCode.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiGakuCode.Location = New System.Drawing.Point(884, 325)
        Me.txtGetsujiGenzeiGakuCode.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.Name = "txtGetsujiGenzeiGakuCode"
        Me.txtGetsujiGenzeiGakuCode.ReadOnly = True
        Me.txtGetsujiGenzeiGakuCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveToNext, GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtGetsujiGenzeiGakuCode.Size = New System.Drawing.Size(85, 22)
        Me.txtGetsujiGenzeiGakuCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuCode.TabIndex = 14
        Me.txtGetsujiGenzeiGakuCode.TabStop = False
        Me.txtGetsujiGenzeiGakuCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtGetsujiGenzeiGakuCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGetsujiGenzeiGakuCode.Value = Nothing
        '
        'txtGetsujiGenzeiZanName
        '
        Me.txtGetsujiGenzeiZanName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiZanName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiZanName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGetsujiGenzeiZanName.Location = New System.Drawing.Point(884, 352)
        Me.txtGetsujiGenzeiZanName.MaxLength = 10
        Me.txtGetsujiGenzeiZanName.Name = "txtGetsujiGenzeiZanName"
        Me.txtGetsujiGenzeiZanName.ReadOnly = True
        Me.txtGetsujiGenzeiZanName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveToNext, GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtGetsujiGenzeiZanName.Size = New System.Drawing.Size(85, 22)
        Me.txtGetsujiGenzeiZanName.TabIndex = 15
        Me.txtGetsujiGenzeiZanName.TabStop = False
        Me.txtGetsujiGenzeiZanName.Text = "月次減税残"
        Me.txtGetsujiGenzeiZanName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtGetsujiGenzeiZanName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'txtGetsujiGenzeiGakuName
        '
        Me.txtGetsujiGenzeiGakuName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiGakuName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiGakuName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGetsujiGenzeiGakuName.Location = New System.Drawing.Point(884, 304)
        Me.txtGetsujiGenzeiGakuName.MaxLength = 10
        Me.txtGetsujiGenzeiGakuName.Name = "txtGetsujiGenzeiGakuName"
        Me.txtGetsujiGenzeiGakuName.ReadOnly = True
        Me.txtGetsujiGenzeiGakuName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveToNext, GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtGetsujiGenzeiGakuName.Size = New System.Drawing.Size(85, 22)
        Me.txtGetsujiGenzeiGakuName.TabIndex = 13
        Me.txtGetsujiGenzeiGakuName.TabStop = False
        Me.txtGetsujiGenzeiGakuName.Text = "月次減税額"
        Me.txtGetsujiGenzeiGakuName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtGetsujiGenzeiGakuName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'frmNkyShoyoMeisaiInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.txtGetsujiGenzeiZanCode)
        Me.Controls.Add(Me.txtGetsujiGenzeiGakuCode)
        Me.Controls.Add(Me.txtGetsujiGenzeiZanName)
        Me.Controls.Add(Me.txtGetsujiGenzeiGakuName)
        Me.Controls.Add(Me.lblTorokuMeisai)
        Me.Controls.Add(Me.lblHosoku)
        Me.Controls.Add(Me.optKai6)
        Me.Controls.Add(Me.lblMode)
        Me.Controls.Add(Me.lblMitoroku)
        Me.Controls.Add(Me.lblShoyoMessage)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.gpbShainCode)
        Me.Controls.Add(Me.optKai5)
        Me.Controls.Add(Me.optKai4)
        Me.Controls.Add(Me.optKai3)
        Me.Controls.Add(Me.optKai2)
        Me.Controls.Add(Me.optKai1)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.gpbSashihikiShikyu)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.chkLockFlg)
        Me.Controls.Add(Me.lblKoyouKbnIDLabel)
        Me.Controls.Add(Me.gpbChosei)
        Me.Controls.Add(Me.lblKai)
        Me.Controls.Add(Me.gpbKojo)
        Me.Controls.Add(Me.gpbShikyu)
        Me.Controls.Add(Me.chkJidoTaishogaiFlg)
        Me.Controls.Add(Me.lblShoyoCount)
        Me.Controls.Add(Me.gpbGensenZeiRitsu)
        Me.Controls.Add(Me.txtComment)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyShoyoMeisaiInput"
        Me.Text = "賞与明細入力"
        Me.Controls.SetChildIndex(Me.txtComment, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenZeiRitsu, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoCount, 0)
        Me.Controls.SetChildIndex(Me.chkJidoTaishogaiFlg, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyu, 0)
        Me.Controls.SetChildIndex(Me.gpbKojo, 0)
        Me.Controls.SetChildIndex(Me.lblKai, 0)
        Me.Controls.SetChildIndex(Me.gpbChosei, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbnIDLabel, 0)
        Me.Controls.SetChildIndex(Me.chkLockFlg, 0)
        Me.Controls.SetChildIndex(Me.lblComment, 0)
        Me.Controls.SetChildIndex(Me.gpbSashihikiShikyu, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.optKai1, 0)
        Me.Controls.SetChildIndex(Me.optKai2, 0)
        Me.Controls.SetChildIndex(Me.optKai3, 0)
        Me.Controls.SetChildIndex(Me.optKai4, 0)
        Me.Controls.SetChildIndex(Me.optKai5, 0)
        Me.Controls.SetChildIndex(Me.gpbShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoMessage, 0)
        Me.Controls.SetChildIndex(Me.lblMitoroku, 0)
        Me.Controls.SetChildIndex(Me.lblMode, 0)
        Me.Controls.SetChildIndex(Me.optKai6, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblHosoku, 0)
        Me.Controls.SetChildIndex(Me.lblTorokuMeisai, 0)
        Me.Controls.SetChildIndex(Me.txtGetsujiGenzeiGakuName, 0)
        Me.Controls.SetChildIndex(Me.txtGetsujiGenzeiZanName, 0)
        Me.Controls.SetChildIndex(Me.txtGetsujiGenzeiGakuCode, 0)
        Me.Controls.SetChildIndex(Me.txtGetsujiGenzeiZanCode, 0)
        Me.gpbSashihikiShikyu.ResumeLayout(False)
        CType(Me.txtSashihikiShikyuCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSashihikiShikyuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLockFlg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbChosei.ResumeLayout(False)
        CType(Me.txtChoseiCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseicode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiName2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKojo.ResumeLayout(False)
        CType(Me.txtKojoCode10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyu.ResumeLayout(False)
        CType(Me.txtShikyucode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJidoTaishogaiFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbGensenZeiRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenZeiRitsu.ResumeLayout(False)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiZanCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiGakuCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiZanName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiGakuName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Option Strict Off
Option Explicit On
Partial Class frmNkyKyuyoMeisaiInput
	Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()

        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.optMonth6.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth6.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth6.Location = New System.Drawing.Point(468, 40)
        Me.optMonth6.Name = "optMonth6"
        Me.optMonth6.Size = New System.Drawing.Size(65, 24)
        Me.optMonth6.TabIndex = 205
        Me.optMonth6.TabStop = True
        Me.optMonth6.Text = "6月"
        Me.optMonth6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth6.UseVisualStyleBackColor = False

        Me.optMonth5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth5.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth5.Location = New System.Drawing.Point(402, 40)
        Me.optMonth5.Name = "optMonth5"
        Me.optMonth5.Size = New System.Drawing.Size(65, 24)
        Me.optMonth5.TabIndex = 204
        Me.optMonth5.TabStop = True
        Me.optMonth5.Text = "5月"
        Me.optMonth5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth5.UseVisualStyleBackColor = False

        Me.optMonth4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth4.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optMonth4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth4.Location = New System.Drawing.Point(336, 40)
        Me.optMonth4.Name = "optMonth4"
        Me.optMonth4.Size = New System.Drawing.Size(65, 24)
        Me.optMonth4.TabIndex = 203
        Me.optMonth4.TabStop = True
        Me.optMonth4.Text = "4月"
        Me.optMonth4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth4.UseVisualStyleBackColor = False

        Me.optMonth3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth3.Location = New System.Drawing.Point(270, 40)
        Me.optMonth3.Name = "optMonth3"
        Me.optMonth3.Size = New System.Drawing.Size(65, 24)
        Me.optMonth3.TabIndex = 202
        Me.optMonth3.TabStop = True
        Me.optMonth3.Text = "3月"
        Me.optMonth3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth3.UseVisualStyleBackColor = False

        Me.optMonth2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth2.Location = New System.Drawing.Point(204, 40)
        Me.optMonth2.Name = "optMonth2"
        Me.optMonth2.Size = New System.Drawing.Size(65, 24)
        Me.optMonth2.TabIndex = 201
        Me.optMonth2.TabStop = True
        Me.optMonth2.Text = "2月"
        Me.optMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth2.UseVisualStyleBackColor = False

        Me.optMonth1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth1.Location = New System.Drawing.Point(138, 40)
        Me.optMonth1.Name = "optMonth1"
        Me.optMonth1.Size = New System.Drawing.Size(65, 24)
        Me.optMonth1.TabIndex = 200
        Me.optMonth1.TabStop = True
        Me.optMonth1.Text = "1月"
        Me.optMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth1.UseVisualStyleBackColor = False

        Me.txtComment.AutoScrollMargin = New System.Drawing.Size(0, 7)
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Dictionary
        Me.txtComment.IsScaleChanging = False
        Me.txtComment.Location = New System.Drawing.Point(618, 110)
        Me.txtComment.MaxLength = 50
        Me.txtComment.MaxRow = 2
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtComment.Size = New System.Drawing.Size(360, 36)
        Me.txtComment.TabIndex = 16
        Me.txtComment.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Information, 5000, False)
        '
        'JalnorexRadioButton1
        '
        Me.JalnorexRadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.JalnorexRadioButton1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.JalnorexRadioButton1.Checked = True
        Me.JalnorexRadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexRadioButton1.Location = New System.Drawing.Point(930, 40)
        Me.JalnorexRadioButton1.Name = "JalnorexRadioButton1"
        Me.JalnorexRadioButton1.Size = New System.Drawing.Size(65, 24)
        Me.JalnorexRadioButton1.TabIndex = 200
        Me.JalnorexRadioButton1.TabStop = True
        Me.JalnorexRadioButton1.Text = "13月"
        Me.JalnorexRadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.JalnorexRadioButton1.UseVisualStyleBackColor = False
        Me.JalnorexRadioButton1.Visible = False
        '
        'lblShikyubi
        '
        Me.lblShikyubi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubi.Location = New System.Drawing.Point(138, 72)
        Me.lblShikyubi.Name = "lblShikyubi"
        Me.lblShikyubi.Size = New System.Drawing.Size(160, 16)
        Me.lblShikyubi.TabIndex = 542
        '
        'lblShikyubiColon
        '
        Me.lblShikyubiColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiColon.Location = New System.Drawing.Point(108, 72)
        Me.lblShikyubiColon.Name = "lblShikyubiColon"
        Me.lblShikyubiColon.Size = New System.Drawing.Size(18, 16)
        Me.lblShikyubiColon.TabIndex = 543
        Me.lblShikyubiColon.Text = "："
        '
        'lblShikyuGetsuColon
        '
        Me.lblShikyuGetsuColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuGetsuColon.Location = New System.Drawing.Point(108, 43)
        Me.lblShikyuGetsuColon.Name = "lblShikyuGetsuColon"
        Me.lblShikyuGetsuColon.Size = New System.Drawing.Size(18, 16)
        Me.lblShikyuGetsuColon.TabIndex = 544
        Me.lblShikyuGetsuColon.Text = "："
        '
        'lblMitoroku
        '
        Appearance31.TextHAlignAsString = "Center"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMitoroku.Appearance = Appearance31
        Me.lblMitoroku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMitoroku.Location = New System.Drawing.Point(484, 72)
        Me.lblMitoroku.Name = "lblMitoroku"
        Me.lblMitoroku.Size = New System.Drawing.Size(120, 20)
        Me.lblMitoroku.TabIndex = 545
        Me.lblMitoroku.Text = "【明細未登録】"
        Me.lblMitoroku.Visible = False
        '
        'lblMode
        '
        Appearance32.TextHAlignAsString = "Center"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblMode.Appearance = Appearance32
        Me.lblMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMode.Location = New System.Drawing.Point(338, 68)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(152, 24)
        Me.lblMode.TabIndex = 1700
        Me.lblMode.Text = "確認登録モード"
        '
        'lblHosoku
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblHosoku.Appearance = Appearance33
        Me.lblHosoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHosoku.Location = New System.Drawing.Point(282, 530)
        Me.lblHosoku.Name = "lblHosoku"
        Me.lblHosoku.Size = New System.Drawing.Size(294, 32)
        Me.lblHosoku.TabIndex = 1701
        Me.lblHosoku.Text = "※入力したデータを登録する場合は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ［確認］を押してください。"
        Me.lblHosoku.Visible = False
        '
        'lblTorokuMeisai
        '
        Me.lblTorokuMeisai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorokuMeisai.Location = New System.Drawing.Point(633, 69)
        Me.lblTorokuMeisai.Name = "lblTorokuMeisai"
        Me.lblTorokuMeisai.Size = New System.Drawing.Size(199, 19)
        Me.lblTorokuMeisai.TabIndex = 1702
        '
        'lblKaniYoshikiKbn
        '
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblKaniYoshikiKbn.Appearance = Appearance34
        Me.lblKaniYoshikiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblKaniYoshikiKbn.ForeColor = System.Drawing.Color.Blue
        Me.lblKaniYoshikiKbn.Location = New System.Drawing.Point(931, 40)
        Me.lblKaniYoshikiKbn.Name = "lblKaniYoshikiKbn"
        Me.lblKaniYoshikiKbn.Size = New System.Drawing.Size(81, 24)
        Me.lblKaniYoshikiKbn.TabIndex = 1703
        Me.lblKaniYoshikiKbn.Text = "【詳細】"
        '
        'frmNkyKyuyoMeisaiInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblKaniYoshikiKbn)
        Me.Controls.Add(Me.lblTorokuMeisai)
        Me.Controls.Add(Me.lblHosoku)
        Me.Controls.Add(Me.lblMode)
        Me.Controls.Add(Me.lblMitoroku)
        Me.Controls.Add(Me.lblShikyuGetsuColon)
        Me.Controls.Add(Me.lblShikyubiColon)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblShikyubi)
        Me.Controls.Add(Me.JalnorexRadioButton1)
        Me.Controls.Add(Me.optMonth12)
        Me.Controls.Add(Me.optMonth11)
        Me.Controls.Add(Me.optMonth10)
        Me.Controls.Add(Me.optMonth9)
        Me.Controls.Add(Me.optMonth8)
        Me.Controls.Add(Me.optMonth7)
        Me.Controls.Add(Me.optMonth6)
        Me.Controls.Add(Me.optMonth5)
        Me.Controls.Add(Me.optMonth4)
        Me.Controls.Add(Me.optMonth3)
        Me.Controls.Add(Me.optMonth2)
        Me.Controls.Add(Me.optMonth1)
        Me.Controls.Add(Me.lblInputKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.gpbSashihikiShikyu)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.chkLockFlg)
        Me.Controls.Add(Me.lblInputKbnLabel)
        Me.Controls.Add(Me.lblKoyouKbnIDLabel)
        Me.Controls.Add(Me.txtTsukinhiCode)
        Me.Controls.Add(Me.txtHikazeiTaishoCode)
        Me.Controls.Add(Me.txtKazeiTaishoCode)
        Me.Controls.Add(Me.txtTsukinhiName)
        Me.Controls.Add(Me.txtHikazeiTaishoName)
        Me.Controls.Add(Me.txtKazeiTaishoName)
        Me.Controls.Add(Me.gpbChosei)
        Me.Controls.Add(Me.lblShikyuGetsu)
        Me.Controls.Add(Me.gpbKojo)
        Me.Controls.Add(Me.gpbShikyu)
        Me.Controls.Add(Me.gpbKintai)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.lblShikyubiLabel)
        Me.Controls.Add(Me.chkJidoTaishogaiFlg)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.gpbShainCode)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyKyuyoMeisaiInput"
        Me.Text = "給与明細入力"
        Me.Controls.SetChildIndex(Me.gpbShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.chkJidoTaishogaiFlg, 0)
        Me.Controls.SetChildIndex(Me.lblShikyubiLabel, 0)
        Me.Controls.SetChildIndex(Me.lbl1, 0)
        Me.Controls.SetChildIndex(Me.gpbKintai, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyu, 0)
        Me.Controls.SetChildIndex(Me.gpbKojo, 0)
        Me.Controls.SetChildIndex(Me.lblShikyuGetsu, 0)
        Me.Controls.SetChildIndex(Me.gpbChosei, 0)
        Me.Controls.SetChildIndex(Me.txtKazeiTaishoName, 0)
        Me.Controls.SetChildIndex(Me.txtHikazeiTaishoName, 0)
        Me.Controls.SetChildIndex(Me.txtTsukinhiName, 0)
        Me.Controls.SetChildIndex(Me.txtKazeiTaishoCode, 0)
        Me.Controls.SetChildIndex(Me.txtHikazeiTaishoCode, 0)
        Me.Controls.SetChildIndex(Me.txtTsukinhiCode, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbnIDLabel, 0)
        Me.Controls.SetChildIndex(Me.lblInputKbnLabel, 0)
        Me.Controls.SetChildIndex(Me.chkLockFlg, 0)
        Me.Controls.SetChildIndex(Me.lblComment, 0)
        Me.Controls.SetChildIndex(Me.gpbSashihikiShikyu, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.lblInputKbn, 0)
        Me.Controls.SetChildIndex(Me.optMonth1, 0)
        Me.Controls.SetChildIndex(Me.optMonth2, 0)
        Me.Controls.SetChildIndex(Me.optMonth3, 0)
        Me.Controls.SetChildIndex(Me.optMonth4, 0)
        Me.Controls.SetChildIndex(Me.optMonth5, 0)
        Me.Controls.SetChildIndex(Me.optMonth6, 0)
        Me.Controls.SetChildIndex(Me.optMonth7, 0)
        Me.Controls.SetChildIndex(Me.optMonth8, 0)
        Me.Controls.SetChildIndex(Me.optMonth9, 0)
        Me.Controls.SetChildIndex(Me.optMonth10, 0)
        Me.Controls.SetChildIndex(Me.optMonth11, 0)
        Me.Controls.SetChildIndex(Me.optMonth12, 0)
        Me.Controls.SetChildIndex(Me.JalnorexRadioButton1, 0)
        Me.Controls.SetChildIndex(Me.lblShikyubi, 0)
        Me.Controls.SetChildIndex(Me.txtComment, 0)
        Me.Controls.SetChildIndex(Me.lblShikyubiColon, 0)
        Me.Controls.SetChildIndex(Me.lblShikyuGetsuColon, 0)
        Me.Controls.SetChildIndex(Me.lblMitoroku, 0)
        Me.Controls.SetChildIndex(Me.lblMode, 0)
        Me.Controls.SetChildIndex(Me.lblHosoku, 0)
        Me.Controls.SetChildIndex(Me.lblTorokuMeisai, 0)
        Me.Controls.SetChildIndex(Me.lblKaniYoshikiKbn, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.gpbSashihikiShikyu.ResumeLayout(False)
        CType(Me.txtSashihikiShikyuCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSashihikiShikyuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLockFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinhiCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHikazeiTaishoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKazeiTaishoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTsukinhiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHikazeiTaishoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKazeiTaishoName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbChosei.ResumeLayout(False)
        CType(Me.txtChoseiCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChoseiName2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKojo.ResumeLayout(False)
        CType(Me.txtGetsujiGenzeiZanCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiGakuCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiZanName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGetsujiGenzeiGakuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojocode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoCode10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoName10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyu.ResumeLayout(False)
        CType(Me.txtShikyuCode13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyucode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuName1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKintai.ResumeLayout(False)
        CType(Me.txtKintaicode31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaicode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintaiName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJidoTaishogaiFlg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

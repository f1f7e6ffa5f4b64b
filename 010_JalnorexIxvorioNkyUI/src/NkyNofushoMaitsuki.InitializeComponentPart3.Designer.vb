Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponentPart3()
        '
        'JalnorexLine39
        '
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
        Me.lblTekiyo.Size = New System.Drawing.Size(16, 26)
        Me.lblTekiyo.TabIndex = 230
        Me.lblTekiyo.Text = "摘要"
        '
        'lblChoshuGimusha
        '
        Me.lblChoshuGimusha.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoshuGimusha.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoshuGimusha.Location = New System.Drawing.Point(5, 37)
        Me.lblChoshuGimusha.Name = "lblChoshuGimusha"
        Me.lblChoshuGimusha.Size = New System.Drawing.Size(16, 66)
        Me.lblChoshuGimusha.TabIndex = 229
        Me.lblChoshuGimusha.Text = "徴収義務者"
        '
        'JalnorexLine20
        '
        Me.JalnorexLine20.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine20.Location = New System.Drawing.Point(0, 129)
        Me.JalnorexLine20.Name = "JalnorexLine20"
        Me.JalnorexLine20.Size = New System.Drawing.Size(486, 1)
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
        Me.lblAddress2.Location = New System.Drawing.Point(28, 42)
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
        Me.lblMeisho.Location = New System.Drawing.Point(28, 107)
        Me.lblMeisho.Name = "lblMeisho"
        Me.lblMeisho.Size = New System.Drawing.Size(72, 12)
        Me.lblMeisho.TabIndex = 224
        Me.lblMeisho.Text = "（名称）"
        '
        'JalnorexLine21
        '
        Me.JalnorexLine21.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine21.Location = New System.Drawing.Point(24, 0)
        Me.JalnorexLine21.Name = "JalnorexLine21"
        Me.JalnorexLine21.Size = New System.Drawing.Size(1, 170)
        Me.JalnorexLine21.TabIndex = 228
        Me.JalnorexLine21.TabStop = False
        '
        'JalnorexLine38
        '
        Me.JalnorexLine38.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine38.LineWidth = 2
        Me.JalnorexLine38.Location = New System.Drawing.Point(484, 0)
        Me.JalnorexLine38.Name = "JalnorexLine38"
        Me.JalnorexLine38.Size = New System.Drawing.Size(2, 171)
        Me.JalnorexLine38.TabIndex = 248
        Me.JalnorexLine38.TabStop = False
        '
        'JalnorexLine40
        '
        Me.JalnorexLine40.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine40.LineWidth = 2
        Me.JalnorexLine40.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine40.Name = "JalnorexLine40"
        Me.JalnorexLine40.Size = New System.Drawing.Size(486, 2)
        Me.JalnorexLine40.TabIndex = 248
        Me.JalnorexLine40.TabStop = False
        '
        'pnlNofushoMaitsuki1
        '
        Me.pnlNofushoMaitsuki1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine9)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine32)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtYakuinShoyoKakuteiDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine11)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblChoseiFusokuZei1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblChoseiFusokuZei2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtYakuinShoyoDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtZeiriDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtTaishokuDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtShoyoDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtShiharaiDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtKyuyoShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtShoyoShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtHiyatoiShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtKyuyoZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtShoyoZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtYakuinShoyoJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtZeiriJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtTaishokuJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtHiyatoiJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtShoyoJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtKyuyoJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine12)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtChoseiFusokuZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtYakuinShoyoZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtZeiriZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtTaishokuZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtYakuinShoyoShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblYakuinShoyoKakuteiDate2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblYakuinShoyoKakuteiDate1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine10)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblYakuinShoyo2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblYakuinShoyo1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblZeiri3)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblZeiri2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblZeiri1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblTaishokuShikyu2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblTaishokuShikyu1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblHiyatoiShikyu3)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblHiyatoiShikyu2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblHiyatoiShikyu1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblShoyo2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblShoyo1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblBokyuKyuyo2)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblBokyuKyuyo1)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine49)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine13)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine14)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine48)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine47)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine46)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblKbn)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblShiharaiDate)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblJinin)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine33)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.linNenBackColor)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtZeiriShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtTaishokuShikyu)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.txtHiyatoiZei)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblZeigaku)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.lblShikyuGaku)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine8)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine15)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine19)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine16)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine22)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine23)
        Me.pnlNofushoMaitsuki1.Controls.Add(Me.JalnorexLine17)
        Me.pnlNofushoMaitsuki1.Location = New System.Drawing.Point(4, 44)
        Me.pnlNofushoMaitsuki1.Name = "pnlNofushoMaitsuki1"
        Me.pnlNofushoMaitsuki1.Size = New System.Drawing.Size(876, 253)
        Me.pnlNofushoMaitsuki1.TabIndex = 6
        Me.pnlNofushoMaitsuki1.TabStop = True
        '
        'JalnorexLine9
        '
        Me.JalnorexLine9.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine9.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine9.LineWidth = 3
        Me.JalnorexLine9.Location = New System.Drawing.Point(582, 0)
        Me.JalnorexLine9.Name = "JalnorexLine9"
        Me.JalnorexLine9.Size = New System.Drawing.Size(3, 304)
        Me.JalnorexLine9.TabIndex = 497
        Me.JalnorexLine9.TabStop = False
        '
        'JalnorexLine32
        '
        Me.JalnorexLine32.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine32.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine32.LineWidth = 2
        Me.JalnorexLine32.Location = New System.Drawing.Point(1, 251)
        Me.JalnorexLine32.Name = "JalnorexLine32"
        Me.JalnorexLine32.Size = New System.Drawing.Size(315, 2)
        Me.JalnorexLine32.TabIndex = 514
        Me.JalnorexLine32.TabStop = False
        '
        'txtYakuinShoyoKakuteiDate
        '
        Me.txtYakuinShoyoKakuteiDate.Day = 0
        Me.txtYakuinShoyoKakuteiDate.DefaultValue = New Date(CType(0, Long))
        Me.txtYakuinShoyoKakuteiDate.Era = ""
        Me.txtYakuinShoyoKakuteiDate.EraNumber = 0
        Me.txtYakuinShoyoKakuteiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoKakuteiDate.Location = New System.Drawing.Point(108, 226)
        Me.txtYakuinShoyoKakuteiDate.Month = 0
        Me.txtYakuinShoyoKakuteiDate.Name = "txtYakuinShoyoKakuteiDate"
        Me.txtYakuinShoyoKakuteiDate.Size = New System.Drawing.Size(190, 20)
        Me.txtYakuinShoyoKakuteiDate.TabIndex = 30
        Me.txtYakuinShoyoKakuteiDate.Value = New Date(CType(0, Long))
        Me.txtYakuinShoyoKakuteiDate.Year = 0
        '
        'JalnorexLine11
        '
        Me.JalnorexLine11.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine11.LineWidth = 2
        Me.JalnorexLine11.Location = New System.Drawing.Point(494, 218)
        Me.JalnorexLine11.Name = "JalnorexLine11"
        Me.JalnorexLine11.Size = New System.Drawing.Size(2, 86)
        Me.JalnorexLine11.TabIndex = 561
        Me.JalnorexLine11.TabStop = False
        '
        'lblChoseiFusokuZei1
        '
        Me.lblChoseiFusokuZei1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblChoseiFusokuZei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChoseiFusokuZei1.JustifyFull = True
        Me.lblChoseiFusokuZei1.Location = New System.Drawing.Point(495, 223)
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
        Me.lblChoseiFusokuZei2.Location = New System.Drawing.Point(495, 239)
        Me.lblChoseiFusokuZei2.Name = "lblChoseiFusokuZei2"
        Me.lblChoseiFusokuZei2.Size = New System.Drawing.Size(88, 13)
        Me.lblChoseiFusokuZei2.TabIndex = 565
        Me.lblChoseiFusokuZei2.Text = "不足税額(04)"
        '
        'txtYakuinShoyoDate
        '
        Me.txtYakuinShoyoDate.Day = 0
        Me.txtYakuinShoyoDate.DefaultValue = New Date(CType(0, Long))
        Me.txtYakuinShoyoDate.Era = ""
        Me.txtYakuinShoyoDate.EraNumber = 0
        Me.txtYakuinShoyoDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoDate.Location = New System.Drawing.Point(108, 193)
        Me.txtYakuinShoyoDate.Month = 0
        Me.txtYakuinShoyoDate.Name = "txtYakuinShoyoDate"
        Me.txtYakuinShoyoDate.Size = New System.Drawing.Size(190, 20)
        Me.txtYakuinShoyoDate.TabIndex = 26
        Me.txtYakuinShoyoDate.Value = New Date(CType(0, Long))
        Me.txtYakuinShoyoDate.Year = 0
        '
        'txtZeiriDate
        '
        Me.txtZeiriDate.Day = 0
        Me.txtZeiriDate.DefaultValue = New Date(CType(0, Long))
        Me.txtZeiriDate.Era = ""
        Me.txtZeiriDate.EraNumber = 0
        Me.txtZeiriDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriDate.Location = New System.Drawing.Point(108, 160)
        Me.txtZeiriDate.Month = 0
        Me.txtZeiriDate.Name = "txtZeiriDate"
        Me.txtZeiriDate.Size = New System.Drawing.Size(190, 20)
        Me.txtZeiriDate.TabIndex = 22
        Me.txtZeiriDate.Value = New Date(CType(0, Long))
        Me.txtZeiriDate.Year = 0
        '
        'txtTaishokuDate
        '
        Me.txtTaishokuDate.Day = 0
        Me.txtTaishokuDate.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuDate.Era = ""
        Me.txtTaishokuDate.EraNumber = 0
        Me.txtTaishokuDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuDate.Location = New System.Drawing.Point(108, 127)
        Me.txtTaishokuDate.Month = 0
        Me.txtTaishokuDate.Name = "txtTaishokuDate"
        Me.txtTaishokuDate.Size = New System.Drawing.Size(190, 20)
        Me.txtTaishokuDate.TabIndex = 18
        Me.txtTaishokuDate.Value = New Date(CType(0, Long))
        Me.txtTaishokuDate.Year = 0
        '
        'txtShoyoDate
        '
        Me.txtShoyoDate.Day = 0
        Me.txtShoyoDate.DefaultValue = New Date(CType(0, Long))
        Me.txtShoyoDate.Era = ""
        Me.txtShoyoDate.EraNumber = 0
        Me.txtShoyoDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoDate.Location = New System.Drawing.Point(108, 61)
        Me.txtShoyoDate.Month = 0
        Me.txtShoyoDate.Name = "txtShoyoDate"
        Me.txtShoyoDate.Size = New System.Drawing.Size(190, 20)
        Me.txtShoyoDate.TabIndex = 11
        Me.txtShoyoDate.Value = New Date(CType(0, Long))
        Me.txtShoyoDate.Year = 0
        '
        'txtShiharaiDate
        '
        Me.txtShiharaiDate.Day = 0
        Me.txtShiharaiDate.DefaultValue = New Date(CType(0, Long))
        Me.txtShiharaiDate.Era = ""
        Me.txtShiharaiDate.EraNumber = 0
        Me.txtShiharaiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShiharaiDate.Location = New System.Drawing.Point(108, 28)
        Me.txtShiharaiDate.Month = 0
        Me.txtShiharaiDate.Name = "txtShiharaiDate"
        Me.txtShiharaiDate.Size = New System.Drawing.Size(190, 20)
        Me.txtShiharaiDate.TabIndex = 7
        Me.txtShiharaiDate.Value = New Date(CType(0, Long))
        Me.txtShiharaiDate.Year = 0
        '
        'txtKyuyoShikyu
        '
        Me.txtKyuyoShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtKyuyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoShikyu.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoShikyu.Location = New System.Drawing.Point(446, 28)
        Me.txtKyuyoShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtKyuyoShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtKyuyoShikyu.Name = "txtKyuyoShikyu"
        Me.txtKyuyoShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtKyuyoShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtKyuyoShikyu.TabIndex = 9
        Me.txtKyuyoShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyu.Value = Nothing
        '
        'txtShoyoShikyu
        '
        Me.txtShoyoShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtShoyoShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtShoyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoShikyu.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoShikyu.Location = New System.Drawing.Point(446, 61)
        Me.txtShoyoShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtShoyoShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtShoyoShikyu.Name = "txtShoyoShikyu"
        Me.txtShoyoShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtShoyoShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtShoyoShikyu.TabIndex = 13
        Me.txtShoyoShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyu.Value = Nothing
        '
        'txtHiyatoiShikyu
        '
        Me.txtHiyatoiShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtHiyatoiShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtHiyatoiShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiShikyu.Format = New GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiShikyu.Location = New System.Drawing.Point(446, 94)
        Me.txtHiyatoiShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtHiyatoiShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtHiyatoiShikyu.Name = "txtHiyatoiShikyu"
        Me.txtHiyatoiShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHiyatoiShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtHiyatoiShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtHiyatoiShikyu.TabIndex = 16
        Me.txtHiyatoiShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHiyatoiShikyu.Value = Nothing
        '
        'txtKyuyoZei
        '
        Me.txtKyuyoZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoZei.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtKyuyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoZei.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoZei.Location = New System.Drawing.Point(596, 28)
        Me.txtKyuyoZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtKyuyoZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtKyuyoZei.Name = "txtKyuyoZei"
        Me.txtKyuyoZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtKyuyoZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtKyuyoZei.TabIndex = 10
        Me.txtKyuyoZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoZei.Value = Nothing
        '
        'txtShoyoZei
        '
        Me.txtShoyoZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoZei.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtShoyoZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtShoyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoZei.Format = New GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoZei.Location = New System.Drawing.Point(596, 61)
        Me.txtShoyoZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtShoyoZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtShoyoZei.Name = "txtShoyoZei"
        Me.txtShoyoZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtShoyoZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtShoyoZei.TabIndex = 14
        Me.txtShoyoZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoZei.Value = Nothing
        '
        'txtYakuinShoyoJinin
        '
        Me.txtYakuinShoyoJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoJinin.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtYakuinShoyoJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtYakuinShoyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoJinin.Format = New GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoJinin.Location = New System.Drawing.Point(342, 193)
        Me.txtYakuinShoyoJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtYakuinShoyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoJinin.Name = "txtYakuinShoyoJinin"
        Me.txtYakuinShoyoJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYakuinShoyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtYakuinShoyoJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtYakuinShoyoJinin.TabIndex = 27
        Me.txtYakuinShoyoJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYakuinShoyoJinin.Value = Nothing
        '
        'txtZeiriJinin
        '
        Me.txtZeiriJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriJinin.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtZeiriJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtZeiriJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtZeiriJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriJinin.Format = New GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtZeiriJinin.Location = New System.Drawing.Point(342, 160)
        Me.txtZeiriJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtZeiriJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriJinin.Name = "txtZeiriJinin"
        Me.txtZeiriJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZeiriJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtZeiriJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtZeiriJinin.TabIndex = 23
        Me.txtZeiriJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZeiriJinin.Value = Nothing
        '
        'txtTaishokuJinin
        '
        Me.txtTaishokuJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuJinin.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtTaishokuJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtTaishokuJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtTaishokuJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuJinin.Format = New GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtTaishokuJinin.Location = New System.Drawing.Point(342, 127)
        Me.txtTaishokuJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtTaishokuJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuJinin.Name = "txtTaishokuJinin"
        Me.txtTaishokuJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTaishokuJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtTaishokuJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.[System])
        Me.txtTaishokuJinin.TabIndex = 19
        Me.txtTaishokuJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTaishokuJinin.Value = Nothing
        '
        'txtHiyatoiJinin
        '
        Me.txtHiyatoiJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiJinin.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
    End Sub

End Class

Partial Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'txtKazeiTaishoCode
        '
        Me.txtKazeiTaishoCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKazeiTaishoCode.ClearAction = GrapeCity.Win.Input.ClearAction.DefaultValue
        Me.txtKazeiTaishoCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0.###", "", "", "-", "", "0", "")
        Me.txtKazeiTaishoCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKazeiTaishoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKazeiTaishoCode.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0.###", "", "", "-", "", "0", "")
        Me.txtKazeiTaishoCode.Location = New System.Drawing.Point(584, 544)
        Me.txtKazeiTaishoCode.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 196608})
        Me.txtKazeiTaishoCode.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147287040})
        Me.txtKazeiTaishoCode.Name = "txtKazeiTaishoCode"
        Me.txtKazeiTaishoCode.ReadOnly = True
        Me.txtKazeiTaishoCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKazeiTaishoCode.Size = New System.Drawing.Size(74, 20)
        Me.txtKazeiTaishoCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKazeiTaishoCode.TabIndex = 23
        Me.txtKazeiTaishoCode.TabStop = False
        Me.txtKazeiTaishoCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKazeiTaishoCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKazeiTaishoCode.Value = Nothing
        '
        'txtTsukinhiName
        '
        Me.txtTsukinhiName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTsukinhiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtTsukinhiName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTsukinhiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTsukinhiName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTsukinhiName.Location = New System.Drawing.Point(728, 526)
        Me.txtTsukinhiName.MaxLength = 10
        Me.txtTsukinhiName.Name = "txtTsukinhiName"
        Me.txtTsukinhiName.ReadOnly = True
        Me.txtTsukinhiName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTsukinhiName.Size = New System.Drawing.Size(74, 20)
        Me.txtTsukinhiName.TabIndex = 26
        Me.txtTsukinhiName.TabStop = False
        Me.txtTsukinhiName.Text = "通勤費/月"
        Me.txtTsukinhiName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtTsukinhiName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtHikazeiTaishoName
        '
        Me.txtHikazeiTaishoName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHikazeiTaishoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHikazeiTaishoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHikazeiTaishoName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtHikazeiTaishoName.Location = New System.Drawing.Point(656, 526)
        Me.txtHikazeiTaishoName.MaxLength = 10
        Me.txtHikazeiTaishoName.Name = "txtHikazeiTaishoName"
        Me.txtHikazeiTaishoName.ReadOnly = True
        Me.txtHikazeiTaishoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHikazeiTaishoName.Size = New System.Drawing.Size(74, 20)
        Me.txtHikazeiTaishoName.TabIndex = 24
        Me.txtHikazeiTaishoName.TabStop = False
        Me.txtHikazeiTaishoName.Text = "非課税総額"
        Me.txtHikazeiTaishoName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtHikazeiTaishoName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKazeiTaishoName
        '
        Me.txtKazeiTaishoName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKazeiTaishoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKazeiTaishoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKazeiTaishoName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKazeiTaishoName.Location = New System.Drawing.Point(584, 526)
        Me.txtKazeiTaishoName.MaxLength = 10
        Me.txtKazeiTaishoName.Name = "txtKazeiTaishoName"
        Me.txtKazeiTaishoName.ReadOnly = True
        Me.txtKazeiTaishoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKazeiTaishoName.Size = New System.Drawing.Size(74, 20)
        Me.txtKazeiTaishoName.TabIndex = 22
        Me.txtKazeiTaishoName.TabStop = False
        Me.txtKazeiTaishoName.Text = "課税総額"
        Me.txtKazeiTaishoName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKazeiTaishoName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbChosei
        '
        Me.gpbChosei.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gpbChosei.Controls.Add(Me.lblChosei)
        Me.gpbChosei.Controls.Add(Me.txtChoseiCode1)
        Me.gpbChosei.Controls.Add(Me.txtChoseiName1)
        Me.gpbChosei.Controls.Add(Me.txtChoseiCode2)
        Me.gpbChosei.Controls.Add(Me.txtChoseiName2)
        Me.gpbChosei.Location = New System.Drawing.Point(16, 518)
        Me.gpbChosei.Name = "gpbChosei"
        Me.gpbChosei.Size = New System.Drawing.Size(224, 52)
        Me.gpbChosei.TabIndex = 21
        '
        'lblChosei
        '
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblChosei.Appearance = Appearance14
        Me.lblChosei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblChosei.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblChosei.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChosei.Location = New System.Drawing.Point(26, 8)
        Me.lblChosei.Name = "lblChosei"
        Me.lblChosei.Size = New System.Drawing.Size(32, 39)
        Me.lblChosei.TabIndex = 49
        Me.lblChosei.Text = "調整"
        '
        'txtChoseiCode1
        '
        Me.txtChoseiCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtChoseiCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiCode1.Format = "9#"
        Me.txtChoseiCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiCode1.IsAddToZero = True
        Me.txtChoseiCode1.Location = New System.Drawing.Point(58, 27)
        Me.txtChoseiCode1.MaxLength = 11
        Me.txtChoseiCode1.Name = "txtChoseiCode1"
        Me.txtChoseiCode1.ReadOnly = True
        Me.txtChoseiCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtChoseiCode1.Size = New System.Drawing.Size(74, 20)
        Me.txtChoseiCode1.TabIndex = 12
        Me.txtChoseiCode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtChoseiCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseiName1
        '
        Me.txtChoseiName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiName1.Location = New System.Drawing.Point(58, 8)
        Me.txtChoseiName1.MaxLength = 10
        Me.txtChoseiName1.Name = "txtChoseiName1"
        Me.txtChoseiName1.ReadOnly = True
        Me.txtChoseiName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiName1.Size = New System.Drawing.Size(74, 20)
        Me.txtChoseiName1.TabIndex = 11
        Me.txtChoseiName1.TabStop = False
        Me.txtChoseiName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtChoseiName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseiCode2
        '
        Me.txtChoseiCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtChoseiCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiCode2.Format = "9#"
        Me.txtChoseiCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiCode2.IsAddToZero = True
        Me.txtChoseiCode2.Location = New System.Drawing.Point(131, 27)
        Me.txtChoseiCode2.MaxLength = 11
        Me.txtChoseiCode2.Name = "txtChoseiCode2"
        Me.txtChoseiCode2.ReadOnly = True
        Me.txtChoseiCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtChoseiCode2.Size = New System.Drawing.Size(74, 20)
        Me.txtChoseiCode2.TabIndex = 22
        Me.txtChoseiCode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtChoseiCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseiName2
        '
        Me.txtChoseiName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiName2.Location = New System.Drawing.Point(131, 8)
        Me.txtChoseiName2.MaxLength = 10
        Me.txtChoseiName2.Name = "txtChoseiName2"
        Me.txtChoseiName2.ReadOnly = True
        Me.txtChoseiName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiName2.Size = New System.Drawing.Size(74, 20)
        Me.txtChoseiName2.TabIndex = 21
        Me.txtChoseiName2.TabStop = False
        Me.txtChoseiName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtChoseiName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblShikyuGetsu
        '
        Me.lblShikyuGetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuGetsu.Location = New System.Drawing.Point(26, 43)
        Me.lblShikyuGetsu.Name = "lblShikyuGetsu"
        Me.lblShikyuGetsu.Size = New System.Drawing.Size(84, 16)
        Me.lblShikyuGetsu.TabIndex = 523
        Me.lblShikyuGetsu.Text = "支給月指定"
        '
        'gpbKojo
        '
        Me.gpbKojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKojo.Controls.Add(Me.txtGetsujiGenzeiZanCode)
        Me.gpbKojo.Controls.Add(Me.txtGetsujiGenzeiGakuCode)
        Me.gpbKojo.Controls.Add(Me.txtGetsujiGenzeiZanName)
        Me.gpbKojo.Controls.Add(Me.txtGetsujiGenzeiGakuName)
        Me.gpbKojo.Controls.Add(Me.pnlKaniKojo2)
        Me.gpbKojo.Controls.Add(Me.pnlKaniKojo1)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode31)
        Me.gpbKojo.Controls.Add(Me.txtKojoName31)
        Me.gpbKojo.Controls.Add(Me.txtKojocode28)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode29)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode32)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode33)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode34)
        Me.gpbKojo.Controls.Add(Me.txtKojoName34)
        Me.gpbKojo.Controls.Add(Me.txtKojoName33)
        Me.gpbKojo.Controls.Add(Me.txtKojoName32)
        Me.gpbKojo.Controls.Add(Me.txtKojoName29)
        Me.gpbKojo.Controls.Add(Me.txtKojoName28)
        Me.gpbKojo.Controls.Add(Me.txtKojocode27)
        Me.gpbKojo.Controls.Add(Me.txtKojocode26)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode25)
        Me.gpbKojo.Controls.Add(Me.txtKojocode24)
        Me.gpbKojo.Controls.Add(Me.txtKojocode23)
        Me.gpbKojo.Controls.Add(Me.txtKojocode22)
        Me.gpbKojo.Controls.Add(Me.txtKojoName27)
        Me.gpbKojo.Controls.Add(Me.txtKojoName26)
        Me.gpbKojo.Controls.Add(Me.txtKojoName25)
        Me.gpbKojo.Controls.Add(Me.txtKojoName24)
        Me.gpbKojo.Controls.Add(Me.txtKojoName23)
        Me.gpbKojo.Controls.Add(Me.txtKojoName22)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode11)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode12)
        Me.gpbKojo.Controls.Add(Me.txtKojocode13)
        Me.gpbKojo.Controls.Add(Me.txtKojocode14)
        Me.gpbKojo.Controls.Add(Me.txtKojocode15)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode16)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode17)
        Me.gpbKojo.Controls.Add(Me.txtKojocode18)
        Me.gpbKojo.Controls.Add(Me.txtKojocode19)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode20)
        Me.gpbKojo.Controls.Add(Me.txtKojocode21)
        Me.gpbKojo.Controls.Add(Me.txtKojocode30)
        Me.gpbKojo.Controls.Add(Me.txtKojoName30)
        Me.gpbKojo.Controls.Add(Me.txtKojoName21)
        Me.gpbKojo.Controls.Add(Me.txtKojoName20)
        Me.gpbKojo.Controls.Add(Me.txtKojoName19)
        Me.gpbKojo.Controls.Add(Me.txtKojoName18)
        Me.gpbKojo.Controls.Add(Me.txtKojoName17)
        Me.gpbKojo.Controls.Add(Me.txtKojoName16)
        Me.gpbKojo.Controls.Add(Me.txtKojoName15)
        Me.gpbKojo.Controls.Add(Me.txtKojoName14)
        Me.gpbKojo.Controls.Add(Me.txtKojoName13)
        Me.gpbKojo.Controls.Add(Me.txtKojoName12)
        Me.gpbKojo.Controls.Add(Me.txtKojoName11)
        Me.gpbKojo.Controls.Add(Me.txtKojocode9)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode8)
        Me.gpbKojo.Controls.Add(Me.txtKojocode7)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode6)
        Me.gpbKojo.Controls.Add(Me.txtKojocode5)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode4)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode3)
        Me.gpbKojo.Controls.Add(Me.txtKojocode2)
        Me.gpbKojo.Controls.Add(Me.txtKojocode1)
        Me.gpbKojo.Controls.Add(Me.txtKojoName9)
        Me.gpbKojo.Controls.Add(Me.txtKojoName8)
        Me.gpbKojo.Controls.Add(Me.txtKojoName7)
        Me.gpbKojo.Controls.Add(Me.txtKojoName6)
        Me.gpbKojo.Controls.Add(Me.txtKojoName5)
        Me.gpbKojo.Controls.Add(Me.txtKojoName4)
        Me.gpbKojo.Controls.Add(Me.txtKojoName3)
        Me.gpbKojo.Controls.Add(Me.txtKojoName2)
        Me.gpbKojo.Controls.Add(Me.txtKojoName1)
        Me.gpbKojo.Controls.Add(Me.lblKojo)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode10)
        Me.gpbKojo.Controls.Add(Me.txtKojoName10)
        Me.gpbKojo.Location = New System.Drawing.Point(16, 374)
        Me.gpbKojo.Name = "gpbKojo"
        Me.gpbKojo.Size = New System.Drawing.Size(960, 144)
        Me.gpbKojo.TabIndex = 20
        '
        'txtGetsujiGenzeiZanCode
        '
        Me.txtGetsujiGenzeiZanCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiZanCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.ClearAction = GrapeCity.Win.Input.ClearAction.DefaultValue
        Me.txtGetsujiGenzeiZanCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiZanCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiZanCode.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiZanCode.Location = New System.Drawing.Point(861, 27)
        Me.txtGetsujiGenzeiZanCode.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiZanCode.Name = "txtGetsujiGenzeiZanCode"
        Me.txtGetsujiGenzeiZanCode.ReadOnly = True
        Me.txtGetsujiGenzeiZanCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGetsujiGenzeiZanCode.Size = New System.Drawing.Size(74, 20)
        Me.txtGetsujiGenzeiZanCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanCode.TabIndex = 106
        Me.txtGetsujiGenzeiZanCode.TabStop = False
        Me.txtGetsujiGenzeiZanCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtGetsujiGenzeiZanCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtGetsujiGenzeiZanCode.Value = Nothing
        '
        'txtGetsujiGenzeiGakuCode
        '
        Me.txtGetsujiGenzeiGakuCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiGakuCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.ClearAction = GrapeCity.Win.Input.ClearAction.DefaultValue
        Me.txtGetsujiGenzeiGakuCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiGakuCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiGakuCode.Format = New GrapeCity.Win.Input.NumberFormat("#,###,##0", "", "", "-", "", "0", "")
        Me.txtGetsujiGenzeiGakuCode.Location = New System.Drawing.Point(788, 27)
        Me.txtGetsujiGenzeiGakuCode.MaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGetsujiGenzeiGakuCode.Name = "txtGetsujiGenzeiGakuCode"
        Me.txtGetsujiGenzeiGakuCode.ReadOnly = True
        Me.txtGetsujiGenzeiGakuCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGetsujiGenzeiGakuCode.Size = New System.Drawing.Size(74, 20)
        Me.txtGetsujiGenzeiGakuCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuCode.TabIndex = 104
        Me.txtGetsujiGenzeiGakuCode.TabStop = False
        Me.txtGetsujiGenzeiGakuCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtGetsujiGenzeiGakuCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtGetsujiGenzeiGakuCode.Value = Nothing
        '
        'txtGetsujiGenzeiZanName
        '
        Me.txtGetsujiGenzeiZanName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiZanName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiZanName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiZanName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGetsujiGenzeiZanName.Location = New System.Drawing.Point(861, 8)
        Me.txtGetsujiGenzeiZanName.MaxLength = 10
        Me.txtGetsujiGenzeiZanName.Name = "txtGetsujiGenzeiZanName"
        Me.txtGetsujiGenzeiZanName.ReadOnly = True
        Me.txtGetsujiGenzeiZanName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGetsujiGenzeiZanName.Size = New System.Drawing.Size(74, 20)
        Me.txtGetsujiGenzeiZanName.TabIndex = 105
        Me.txtGetsujiGenzeiZanName.TabStop = False
        Me.txtGetsujiGenzeiZanName.Text = "月次減税残"
        Me.txtGetsujiGenzeiZanName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtGetsujiGenzeiZanName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtGetsujiGenzeiGakuName
        '
        Me.txtGetsujiGenzeiGakuName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGetsujiGenzeiGakuName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGetsujiGenzeiGakuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGetsujiGenzeiGakuName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtGetsujiGenzeiGakuName.Location = New System.Drawing.Point(788, 8)
        Me.txtGetsujiGenzeiGakuName.MaxLength = 10
        Me.txtGetsujiGenzeiGakuName.Name = "txtGetsujiGenzeiGakuName"
        Me.txtGetsujiGenzeiGakuName.ReadOnly = True
        Me.txtGetsujiGenzeiGakuName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGetsujiGenzeiGakuName.Size = New System.Drawing.Size(74, 20)
        Me.txtGetsujiGenzeiGakuName.TabIndex = 103
        Me.txtGetsujiGenzeiGakuName.TabStop = False
        Me.txtGetsujiGenzeiGakuName.Text = "月次減税額"
        Me.txtGetsujiGenzeiGakuName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtGetsujiGenzeiGakuName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'pnlKaniKojo2
        '
        Me.pnlKaniKojo2.Location = New System.Drawing.Point(58, 96)
        Me.pnlKaniKojo2.Name = "pnlKaniKojo2"
        Me.pnlKaniKojo2.Size = New System.Drawing.Size(657, 39)
        Me.pnlKaniKojo2.TabIndex = 344
        Me.pnlKaniKojo2.Visible = False
        '
        'pnlKaniKojo1
        '
        Me.pnlKaniKojo1.Location = New System.Drawing.Point(570, 52)
        Me.pnlKaniKojo1.Name = "pnlKaniKojo1"
        Me.pnlKaniKojo1.Size = New System.Drawing.Size(366, 39)
        Me.pnlKaniKojo1.TabIndex = 343
        Me.pnlKaniKojo1.Visible = False
        '
        'txtKojoCode31
        '
        Me.txtKojoCode31.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojoCode31.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode31.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode31.Format = "9#"
        Me.txtKojoCode31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode31.IsAddToZero = True
        Me.txtKojoCode31.Location = New System.Drawing.Point(642, 115)
        Me.txtKojoCode31.MaxLength = 11
        Me.txtKojoCode31.Name = "txtKojoCode31"
        Me.txtKojoCode31.ReadOnly = True
        Me.txtKojoCode31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode31.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode31.TabIndex = 312
        Me.txtKojoCode31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName31
        '
        Me.txtKojoName31.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName31.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName31.Location = New System.Drawing.Point(642, 96)
        Me.txtKojoName31.MaxLength = 10
        Me.txtKojoName31.Name = "txtKojoName31"
        Me.txtKojoName31.ReadOnly = True
        Me.txtKojoName31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName31.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName31.TabIndex = 311
        Me.txtKojoName31.TabStop = False
        Me.txtKojoName31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode28
        '
        Me.txtKojocode28.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojocode28.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode28.Format = "9#"
        Me.txtKojocode28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode28.IsAddToZero = True
        Me.txtKojocode28.Location = New System.Drawing.Point(423, 115)
        Me.txtKojocode28.MaxLength = 11
        Me.txtKojocode28.Name = "txtKojocode28"
        Me.txtKojocode28.ReadOnly = True
        Me.txtKojocode28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode28.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode28.TabIndex = 282
        Me.txtKojocode28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode29
        '
        Me.txtKojoCode29.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojoCode29.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode29.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode29.Format = "9#"
        Me.txtKojoCode29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode29.IsAddToZero = True
        Me.txtKojoCode29.Location = New System.Drawing.Point(496, 115)
        Me.txtKojoCode29.MaxLength = 11
        Me.txtKojoCode29.Name = "txtKojoCode29"
        Me.txtKojoCode29.ReadOnly = True
        Me.txtKojoCode29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode29.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode29.TabIndex = 292
        Me.txtKojoCode29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode32
        '
        Me.txtKojoCode32.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojoCode32.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode32.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode32.Format = "9#"
        Me.txtKojoCode32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode32.Location = New System.Drawing.Point(715, 115)
        Me.txtKojoCode32.MaxLength = 11
        Me.txtKojoCode32.Name = "txtKojoCode32"
        Me.txtKojoCode32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode32.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode32.TabIndex = 322
        Me.txtKojoCode32.TabStop = False
        Me.txtKojoCode32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode32.UseOverWrite = False
        '
        'txtKojoCode33
        '
        Me.txtKojoCode33.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojoCode33.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode33.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode33.Format = "9#"
        Me.txtKojoCode33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode33.IsAddToZero = True
        Me.txtKojoCode33.Location = New System.Drawing.Point(788, 115)
        Me.txtKojoCode33.MaxLength = 11
        Me.txtKojoCode33.Name = "txtKojoCode33"
        Me.txtKojoCode33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode33.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode33.TabIndex = 332
        Me.txtKojoCode33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode33.UseOverWrite = False
        '
        'txtKojoCode34
        '
        Me.txtKojoCode34.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKojoCode34.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode34.Format = "9#"
        Me.txtKojoCode34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode34.Location = New System.Drawing.Point(861, 115)
        Me.txtKojoCode34.MaxLength = 11
        Me.txtKojoCode34.Name = "txtKojoCode34"
        Me.txtKojoCode34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode34.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode34.TabIndex = 342
        Me.txtKojoCode34.TabStop = False
        Me.txtKojoCode34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode34.UseOverWrite = False
        '
        'txtKojoName34
        '
        Me.txtKojoName34.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
    End Sub

End Class

Partial Public Class NkyNofushoMaitsuki
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtHiyatoiJinin.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtHiyatoiJinin.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiJinin.Format = New Global.GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtHiyatoiJinin.Location = New System.Drawing.Point(342, 94)
        Me.txtHiyatoiJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtHiyatoiJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiJinin.Name = "txtHiyatoiJinin"
        Me.txtHiyatoiJinin.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtHiyatoiJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtHiyatoiJinin.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiJinin.TabIndex = 15
        Me.txtHiyatoiJinin.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHiyatoiJinin.Value = Nothing
        '
        'txtShoyoJinin
        '
        Me.txtShoyoJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoJinin.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtShoyoJinin.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtShoyoJinin.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoJinin.Format = New Global.GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtShoyoJinin.Location = New System.Drawing.Point(342, 61)
        Me.txtShoyoJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtShoyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoJinin.Name = "txtShoyoJinin"
        Me.txtShoyoJinin.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtShoyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtShoyoJinin.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoJinin.TabIndex = 12
        Me.txtShoyoJinin.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoJinin.Value = Nothing
        '
        'txtKyuyoJinin
        '
        Me.txtKyuyoJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoJinin.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtKyuyoJinin.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("##,###", "", "", "-", "", "", "")
        Me.txtKyuyoJinin.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoJinin.Format = New Global.GrapeCity.Win.Input.NumberFormat("##,###", "", "", "-", "", "", "")
        Me.txtKyuyoJinin.Location = New System.Drawing.Point(342, 28)
        Me.txtKyuyoJinin.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtKyuyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoJinin.Name = "txtKyuyoJinin"
        Me.txtKyuyoJinin.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtKyuyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtKyuyoJinin.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoJinin.TabIndex = 8
        Me.txtKyuyoJinin.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoJinin.Value = Nothing
        '
        'JalnorexLine12
        '
        Me.JalnorexLine12.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine12.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine12.LineWidth = 2
        Me.JalnorexLine12.Location = New System.Drawing.Point(319, 218)
        Me.JalnorexLine12.Name = "JalnorexLine12"
        Me.JalnorexLine12.Size = New System.Drawing.Size(176, 2)
        Me.JalnorexLine12.TabIndex = 562
        Me.JalnorexLine12.TabStop = False
        '
        'txtChoseiFusokuZei
        '
        Me.txtChoseiFusokuZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtChoseiFusokuZei.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtChoseiFusokuZei.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiFusokuZei.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiFusokuZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiFusokuZei.Format = New Global.GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiFusokuZei.Location = New System.Drawing.Point(596, 226)
        Me.txtChoseiFusokuZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtChoseiFusokuZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtChoseiFusokuZei.Name = "txtChoseiFusokuZei"
        Me.txtChoseiFusokuZei.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtChoseiFusokuZei.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiFusokuZei.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiFusokuZei.TabIndex = 31
        Me.txtChoseiFusokuZei.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtChoseiFusokuZei.Value = Nothing
        '
        'txtYakuinShoyoZei
        '
        Me.txtYakuinShoyoZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoZei.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtYakuinShoyoZei.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoZei.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoZei.Format = New Global.GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoZei.Location = New System.Drawing.Point(596, 193)
        Me.txtYakuinShoyoZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtYakuinShoyoZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtYakuinShoyoZei.Name = "txtYakuinShoyoZei"
        Me.txtYakuinShoyoZei.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtYakuinShoyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtYakuinShoyoZei.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoZei.TabIndex = 29
        Me.txtYakuinShoyoZei.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYakuinShoyoZei.Value = Nothing
        '
        'txtZeiriZei
        '
        Me.txtZeiriZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriZei.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtZeiriZei.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriZei.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriZei.Format = New Global.GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriZei.Location = New System.Drawing.Point(596, 160)
        Me.txtZeiriZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtZeiriZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtZeiriZei.Name = "txtZeiriZei"
        Me.txtZeiriZei.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtZeiriZei.Size = New System.Drawing.Size(126, 20)
        Me.txtZeiriZei.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriZei.TabIndex = 25
        Me.txtZeiriZei.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZeiriZei.Value = Nothing
        '
        'txtTaishokuZei
        '
        Me.txtTaishokuZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuZei.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtTaishokuZei.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuZei.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuZei.Format = New Global.GrapeCity.Win.Input.NumberFormat("#,###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuZei.Location = New System.Drawing.Point(596, 127)
        Me.txtTaishokuZei.MaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txtTaishokuZei.MinValue = New Decimal(New Integer() {1410065407, 2, 0, -2147483648})
        Me.txtTaishokuZei.Name = "txtTaishokuZei"
        Me.txtTaishokuZei.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtTaishokuZei.Size = New System.Drawing.Size(126, 20)
        Me.txtTaishokuZei.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuZei.TabIndex = 21
        Me.txtTaishokuZei.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTaishokuZei.Value = Nothing
        '
        'txtYakuinShoyoShikyu
        '
        Me.txtYakuinShoyoShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoShikyu.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtYakuinShoyoShikyu.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoShikyu.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoShikyu.Format = New Global.GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoShikyu.Location = New System.Drawing.Point(446, 193)
        Me.txtYakuinShoyoShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtYakuinShoyoShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtYakuinShoyoShikyu.Name = "txtYakuinShoyoShikyu"
        Me.txtYakuinShoyoShikyu.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtYakuinShoyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtYakuinShoyoShikyu.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoShikyu.TabIndex = 28
        Me.txtYakuinShoyoShikyu.TextVAlign = Global.GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYakuinShoyoShikyu.Value = Nothing
        '
        'lblYakuinShoyoKakuteiDate2
        '
        Me.lblYakuinShoyoKakuteiDate2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyoKakuteiDate2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyoKakuteiDate2.JustifyFull = True
        Me.lblYakuinShoyoKakuteiDate2.Location = New System.Drawing.Point(24, 236)
        Me.lblYakuinShoyoKakuteiDate2.Name = "lblYakuinShoyoKakuteiDate2"
        Me.lblYakuinShoyoKakuteiDate2.Size = New System.Drawing.Size(72, 16)
        Me.lblYakuinShoyoKakuteiDate2.TabIndex = 543
        Me.lblYakuinShoyoKakuteiDate2.Text = "確定年月日"
        '
        'lblYakuinShoyoKakuteiDate1
        '
        Me.lblYakuinShoyoKakuteiDate1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyoKakuteiDate1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyoKakuteiDate1.JustifyFull = True
        Me.lblYakuinShoyoKakuteiDate1.Location = New System.Drawing.Point(24, 221)
        Me.lblYakuinShoyoKakuteiDate1.Name = "lblYakuinShoyoKakuteiDate1"
        Me.lblYakuinShoyoKakuteiDate1.Size = New System.Drawing.Size(72, 16)
        Me.lblYakuinShoyoKakuteiDate1.TabIndex = 542
        Me.lblYakuinShoyoKakuteiDate1.Text = "同上の支払"
        '
        'JalnorexLine10
        '
        Me.JalnorexLine10.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine10.Location = New System.Drawing.Point(20, 218)
        Me.JalnorexLine10.Name = "JalnorexLine10"
        Me.JalnorexLine10.Size = New System.Drawing.Size(1, 35)
        Me.JalnorexLine10.TabIndex = 541
        Me.JalnorexLine10.TabStop = False
        '
        'lblYakuinShoyo2
        '
        Me.lblYakuinShoyo2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyo2.JustifyFull = True
        Me.lblYakuinShoyo2.Location = New System.Drawing.Point(56, 202)
        Me.lblYakuinShoyo2.Name = "lblYakuinShoyo2"
        Me.lblYakuinShoyo2.Size = New System.Drawing.Size(40, 16)
        Me.lblYakuinShoyo2.TabIndex = 540
        Me.lblYakuinShoyo2.Text = "(03)"
        '
        'lblYakuinShoyo1
        '
        Me.lblYakuinShoyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyo1.JustifyFull = True
        Me.lblYakuinShoyo1.Location = New System.Drawing.Point(4, 188)
        Me.lblYakuinShoyo1.Name = "lblYakuinShoyo1"
        Me.lblYakuinShoyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblYakuinShoyo1.TabIndex = 539
        Me.lblYakuinShoyo1.Text = "役員賞与"
        '
        'lblZeiri3
        '
        Me.lblZeiri3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri3.JustifyFull = True
        Me.lblZeiri3.Location = New System.Drawing.Point(56, 169)
        Me.lblZeiri3.Name = "lblZeiri3"
        Me.lblZeiri3.Size = New System.Drawing.Size(40, 16)
        Me.lblZeiri3.TabIndex = 538
        Me.lblZeiri3.Text = "(08)"
        '
        'lblZeiri2
        '
        Me.lblZeiri2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri2.JustifyFull = True
        Me.lblZeiri2.Location = New System.Drawing.Point(4, 169)
        Me.lblZeiri2.Name = "lblZeiri2"
        Me.lblZeiri2.Size = New System.Drawing.Size(32, 16)
        Me.lblZeiri2.TabIndex = 537
        Me.lblZeiri2.Text = "報酬"
        '
        'lblZeiri1
        '
        Me.lblZeiri1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri1.JustifyFull = True
        Me.lblZeiri1.Location = New System.Drawing.Point(4, 154)
        Me.lblZeiri1.Name = "lblZeiri1"
        Me.lblZeiri1.Size = New System.Drawing.Size(88, 16)
        Me.lblZeiri1.TabIndex = 536
        Me.lblZeiri1.Text = "税理士等の"
        '
        'lblTaishokuShikyu2
        '
        Me.lblTaishokuShikyu2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTaishokuShikyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuShikyu2.JustifyFull = True
        Me.lblTaishokuShikyu2.Location = New System.Drawing.Point(56, 136)
        Me.lblTaishokuShikyu2.Name = "lblTaishokuShikyu2"
        Me.lblTaishokuShikyu2.Size = New System.Drawing.Size(40, 16)
        Me.lblTaishokuShikyu2.TabIndex = 535
        Me.lblTaishokuShikyu2.Text = "(07)"
        '
        'lblTaishokuShikyu1
        '
        Me.lblTaishokuShikyu1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTaishokuShikyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuShikyu1.JustifyFull = True
        Me.lblTaishokuShikyu1.Location = New System.Drawing.Point(4, 122)
        Me.lblTaishokuShikyu1.Name = "lblTaishokuShikyu1"
        Me.lblTaishokuShikyu1.Size = New System.Drawing.Size(88, 16)
        Me.lblTaishokuShikyu1.TabIndex = 534
        Me.lblTaishokuShikyu1.Text = "退職手当等"
        '
        'lblHiyatoiShikyu3
        '
        Me.lblHiyatoiShikyu3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu3.JustifyFull = True
        Me.lblHiyatoiShikyu3.Location = New System.Drawing.Point(56, 103)
        Me.lblHiyatoiShikyu3.Name = "lblHiyatoiShikyu3"
        Me.lblHiyatoiShikyu3.Size = New System.Drawing.Size(40, 16)
        Me.lblHiyatoiShikyu3.TabIndex = 533
        Me.lblHiyatoiShikyu3.Text = "(06)"
        '
        'lblHiyatoiShikyu2
        '
        Me.lblHiyatoiShikyu2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu2.JustifyFull = True
        Me.lblHiyatoiShikyu2.Location = New System.Drawing.Point(4, 103)
        Me.lblHiyatoiShikyu2.Name = "lblHiyatoiShikyu2"
        Me.lblHiyatoiShikyu2.Size = New System.Drawing.Size(32, 16)
        Me.lblHiyatoiShikyu2.TabIndex = 532
        Me.lblHiyatoiShikyu2.Text = "賃金"
        '
        'lblHiyatoiShikyu1
        '
        Me.lblHiyatoiShikyu1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu1.JustifyFull = True
        Me.lblHiyatoiShikyu1.Location = New System.Drawing.Point(4, 88)
        Me.lblHiyatoiShikyu1.Name = "lblHiyatoiShikyu1"
        Me.lblHiyatoiShikyu1.Size = New System.Drawing.Size(88, 16)
        Me.lblHiyatoiShikyu1.TabIndex = 531
        Me.lblHiyatoiShikyu1.Text = "日雇労務者の"
        '
        'lblShoyo2
        '
        Me.lblShoyo2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShoyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyo2.JustifyFull = True
        Me.lblShoyo2.Location = New System.Drawing.Point(56, 70)
        Me.lblShoyo2.Name = "lblShoyo2"
        Me.lblShoyo2.Size = New System.Drawing.Size(40, 16)
        Me.lblShoyo2.TabIndex = 530
        Me.lblShoyo2.Text = "(02)"
        '
        'lblShoyo1
        '
        Me.lblShoyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyo1.JustifyFull = True
        Me.lblShoyo1.Location = New System.Drawing.Point(4, 56)
        Me.lblShoyo1.Name = "lblShoyo1"
        Me.lblShoyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblShoyo1.TabIndex = 529
        Me.lblShoyo1.Text = "賞与 (役員除)"
        '
        'lblBokyuKyuyo2
        '
        Me.lblBokyuKyuyo2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblBokyuKyuyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBokyuKyuyo2.JustifyFull = True
        Me.lblBokyuKyuyo2.Location = New System.Drawing.Point(56, 37)
        Me.lblBokyuKyuyo2.Name = "lblBokyuKyuyo2"
        Me.lblBokyuKyuyo2.Size = New System.Drawing.Size(40, 16)
        Me.lblBokyuKyuyo2.TabIndex = 528
        Me.lblBokyuKyuyo2.Text = "(01)"
        '
        'lblBokyuKyuyo1
        '
        Me.lblBokyuKyuyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblBokyuKyuyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBokyuKyuyo1.JustifyFull = True
        Me.lblBokyuKyuyo1.Location = New System.Drawing.Point(4, 22)
        Me.lblBokyuKyuyo1.Name = "lblBokyuKyuyo1"
        Me.lblBokyuKyuyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblBokyuKyuyo1.TabIndex = 527
        Me.lblBokyuKyuyo1.Text = "俸給・給料等"
        '
        'JalnorexLine49
        '
        Me.JalnorexLine49.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine49.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine49.Location = New System.Drawing.Point(20, 218)
        Me.JalnorexLine49.Name = "JalnorexLine49"
        Me.JalnorexLine49.Size = New System.Drawing.Size(712, 1)
        Me.JalnorexLine49.TabIndex = 526
        Me.JalnorexLine49.TabStop = False
        '
        'JalnorexLine13
        '
        Me.JalnorexLine13.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine13.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine13.Location = New System.Drawing.Point(0, 185)
        Me.JalnorexLine13.Name = "JalnorexLine13"
        Me.JalnorexLine13.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine13.TabIndex = 525
        Me.JalnorexLine13.TabStop = False
        '
        'JalnorexLine14
        '
        Me.JalnorexLine14.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine14.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine14.Location = New System.Drawing.Point(0, 152)
        Me.JalnorexLine14.Name = "JalnorexLine14"
        Me.JalnorexLine14.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine14.TabIndex = 524
        Me.JalnorexLine14.TabStop = False
        '
        'JalnorexLine48
        '
        Me.JalnorexLine48.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine48.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine48.Location = New System.Drawing.Point(0, 119)
        Me.JalnorexLine48.Name = "JalnorexLine48"
        Me.JalnorexLine48.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine48.TabIndex = 523
        Me.JalnorexLine48.TabStop = False
        '
        'JalnorexLine47
        '
        Me.JalnorexLine47.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine47.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine47.Location = New System.Drawing.Point(0, 86)
        Me.JalnorexLine47.Name = "JalnorexLine47"
        Me.JalnorexLine47.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine47.TabIndex = 522
        Me.JalnorexLine47.TabStop = False
        '
        'JalnorexLine46
        '
        Me.JalnorexLine46.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine46.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Dash
        Me.JalnorexLine46.Location = New System.Drawing.Point(0, 53)
        Me.JalnorexLine46.Name = "JalnorexLine46"
        Me.JalnorexLine46.Size = New System.Drawing.Size(732, 1)
        Me.JalnorexLine46.TabIndex = 521
        Me.JalnorexLine46.TabStop = False
        '
        'lblKbn
        '
        Me.lblKbn.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbn.JustifyFull = True
        Me.lblKbn.Location = New System.Drawing.Point(16, 4)
        Me.lblKbn.Name = "lblKbn"
        Me.lblKbn.Size = New System.Drawing.Size(63, 16)
        Me.lblKbn.TabIndex = 520
        Me.lblKbn.Text = "区分"
        '
        'lblShiharaiDate
        '
        Me.lblShiharaiDate.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShiharaiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiharaiDate.JustifyFull = True
        Me.lblShiharaiDate.Location = New System.Drawing.Point(120, 4)
        Me.lblShiharaiDate.Name = "lblShiharaiDate"
        Me.lblShiharaiDate.Size = New System.Drawing.Size(173, 16)
        Me.lblShiharaiDate.TabIndex = 519
        Me.lblShiharaiDate.Text = "支払年月日"
        '
        'lblJinin
        '
        Me.lblJinin.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJinin.JustifyFull = True
        Me.lblJinin.Location = New System.Drawing.Point(344, 4)
        Me.lblJinin.Name = "lblJinin"
        Me.lblJinin.Size = New System.Drawing.Size(64, 16)
        Me.lblJinin.TabIndex = 518
        Me.lblJinin.Text = "人員"
        '
        'JalnorexLine33
        '
        Me.JalnorexLine33.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine33.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine33.LineWidth = 3
        Me.JalnorexLine33.Location = New System.Drawing.Point(316, 0)
        Me.JalnorexLine33.Name = "JalnorexLine33"
        Me.JalnorexLine33.Size = New System.Drawing.Size(3, 253)
        Me.JalnorexLine33.TabIndex = 517
        Me.JalnorexLine33.TabStop = False
        '
        'linNenBackColor
        '
        Me.linNenBackColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.linNenBackColor.LineColor = System.Drawing.Color.Transparent
        Me.linNenBackColor.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.BackColorAndLeftRightLine
        Me.linNenBackColor.Location = New System.Drawing.Point(736, 0)
        Me.linNenBackColor.Name = "linNenBackColor"
        Me.linNenBackColor.Size = New System.Drawing.Size(140, 252)
        Me.linNenBackColor.TabIndex = 177
        Me.linNenBackColor.TabStop = False
        '
        'txtZeiriShikyu
        '
        Me.txtZeiriShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriShikyu.ClearAction = Global.GrapeCity.Win.Input.ClearAction.UseDefaultValue
        Me.txtZeiriShikyu.DisplayFormat = New Global.GrapeCity.Win.Input.NumberDisplayFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriShikyu.DropDown = New Global.GrapeCity.Win.Input.DropDown(Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriShikyu.Format = New Global.GrapeCity.Win.Input.NumberFormat("##,###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriShikyu.Location = New System.Drawing.Point(446, 160)
        Me.txtZeiriShikyu.MaxValue = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.txtZeiriShikyu.MinValue = New Decimal(New Integer() {1215752191, 23, 0, -2147483648})
        Me.txtZeiriShikyu.Name = "txtZeiriShikyu"
        Me.txtZeiriShikyu.Shortcuts = New Global.GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New Global.GrapeCity.Win.Input.KeyActions() {Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.IMEWideNumeric, Global.GrapeCity.Win.Input.KeyActions.MoveToNext, Global.GrapeCity.Win.Input.KeyActions.MoveToPrevious})
        Me.txtZeiriShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtZeiriShikyu.Spin = New Global.GrapeCity.Win.Input.Spin(0, 1, True, True, Global.GrapeCity.Win.Input.ButtonPosition.Inside, False, Global.GrapeCity.Win.Input.Visibility.NotShown, Global.System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriShikyu.TabIndex = 24
    End Sub

End Class

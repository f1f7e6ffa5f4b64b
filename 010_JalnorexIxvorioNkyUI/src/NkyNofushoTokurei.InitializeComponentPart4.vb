Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl

    Implements Jalnorex.Ixvorio.Nky.UI.INkyNofushoInputControl


#Region " Windows フォーム デザイナで生成されたコード "

    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'このプロシージャは、Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'JalnorexLine17
        '
        Me.JalnorexLine17.LineType = Framework.UI.JalnorexLine.LineTypes.Drawing
        Me.JalnorexLine17.Location = New System.Drawing.Point(302, 220)
        Me.JalnorexLine17.Name = "JalnorexLine17"
        Me.JalnorexLine17.Size = New System.Drawing.Size(315, 33)
        Me.JalnorexLine17.TabIndex = 563
        Me.JalnorexLine17.TabStop = False
        '
        'JalnorexLine32
        '
        Me.JalnorexLine32.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine32.LineType = Framework.UI.JalnorexLine.LineTypes.Level
        Me.JalnorexLine32.LineWidth = 2
        Me.JalnorexLine32.Location = New System.Drawing.Point(1, 251)
        Me.JalnorexLine32.Name = "JalnorexLine32"
        Me.JalnorexLine32.Size = New System.Drawing.Size(322, 2)
        Me.JalnorexLine32.TabIndex = 514
        Me.JalnorexLine32.TabStop = False
        '
        'JalnorexLine47
        '
        Me.JalnorexLine47.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine47.LineType = Framework.UI.JalnorexLine.LineTypes.Level
        Me.JalnorexLine47.Location = New System.Drawing.Point(0, 86)
        Me.JalnorexLine47.Name = "JalnorexLine47"
        Me.JalnorexLine47.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine47.TabIndex = 522
        Me.JalnorexLine47.TabStop = False
        '
        'JalnorexLine16
        '
        Me.JalnorexLine16.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine16.LineType = Framework.UI.JalnorexLine.LineTypes.Level
        Me.JalnorexLine16.LineWidth = 2
        Me.JalnorexLine16.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine16.Name = "JalnorexLine16"
        Me.JalnorexLine16.Size = New System.Drawing.Size(854, 2)
        Me.JalnorexLine16.TabIndex = 505
        Me.JalnorexLine16.TabStop = False
        '
        'txtYakuinShoyoKakuteiDate
        '
        Me.txtYakuinShoyoKakuteiDate.Day = 0
        Me.txtYakuinShoyoKakuteiDate.DefaultValue = New Date(CType(0, Long))
        Me.txtYakuinShoyoKakuteiDate.Era = ""
        Me.txtYakuinShoyoKakuteiDate.EraNumber = 0
        Me.txtYakuinShoyoKakuteiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoKakuteiDate.Location = New System.Drawing.Point(103, 226)
        Me.txtYakuinShoyoKakuteiDate.Month = 0
        Me.txtYakuinShoyoKakuteiDate.Name = "txtYakuinShoyoKakuteiDate"
        Me.txtYakuinShoyoKakuteiDate.Size = New System.Drawing.Size(190, 20)
        Me.txtYakuinShoyoKakuteiDate.TabIndex = 42
        Me.txtYakuinShoyoKakuteiDate.Value = New Date(CType(0, Long))
        Me.txtYakuinShoyoKakuteiDate.Year = 0
        '
        'txtYakuinShoyoDateFrom
        '
        Me.txtYakuinShoyoDateFrom.Day = 0
        Me.txtYakuinShoyoDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtYakuinShoyoDateFrom.Era = ""
        Me.txtYakuinShoyoDateFrom.EraNumber = 0
        Me.txtYakuinShoyoDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoDateFrom.Location = New System.Drawing.Point(103, 193)
        Me.txtYakuinShoyoDateFrom.Month = 0
        Me.txtYakuinShoyoDateFrom.Name = "txtYakuinShoyoDateFrom"
        Me.txtYakuinShoyoDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtYakuinShoyoDateFrom.TabIndex = 37
        Me.txtYakuinShoyoDateFrom.Value = New Date(CType(0, Long))
        Me.txtYakuinShoyoDateFrom.Year = 0
        '
        'txtYakuinShoyoDateTo
        '
        Me.txtYakuinShoyoDateTo.Day = 0
        Me.txtYakuinShoyoDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtYakuinShoyoDateTo.Era = ""
        Me.txtYakuinShoyoDateTo.EraNumber = 0
        Me.txtYakuinShoyoDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoDateTo.Location = New System.Drawing.Point(316, 193)
        Me.txtYakuinShoyoDateTo.Month = 0
        Me.txtYakuinShoyoDateTo.Name = "txtYakuinShoyoDateTo"
        Me.txtYakuinShoyoDateTo.Size = New System.Drawing.Size(190, 20)
        Me.txtYakuinShoyoDateTo.TabIndex = 38
        Me.txtYakuinShoyoDateTo.Value = New Date(CType(0, Long))
        Me.txtYakuinShoyoDateTo.Year = 0
        '
        'txtZeiriDateFrom
        '
        Me.txtZeiriDateFrom.Day = 0
        Me.txtZeiriDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtZeiriDateFrom.Era = ""
        Me.txtZeiriDateFrom.EraNumber = 0
        Me.txtZeiriDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriDateFrom.Location = New System.Drawing.Point(103, 160)
        Me.txtZeiriDateFrom.Month = 0
        Me.txtZeiriDateFrom.Name = "txtZeiriDateFrom"
        Me.txtZeiriDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtZeiriDateFrom.TabIndex = 32
        Me.txtZeiriDateFrom.Value = New Date(CType(0, Long))
        Me.txtZeiriDateFrom.Year = 0
        '
        'txtZeiriDateTo
        '
        Me.txtZeiriDateTo.Day = 0
        Me.txtZeiriDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtZeiriDateTo.Era = ""
        Me.txtZeiriDateTo.EraNumber = 0
        Me.txtZeiriDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriDateTo.Location = New System.Drawing.Point(316, 160)
        Me.txtZeiriDateTo.Month = 0
        Me.txtZeiriDateTo.Name = "txtZeiriDateTo"
        Me.txtZeiriDateTo.Size = New System.Drawing.Size(190, 20)
        Me.txtZeiriDateTo.TabIndex = 33
        Me.txtZeiriDateTo.Value = New Date(CType(0, Long))
        Me.txtZeiriDateTo.Year = 0
        '
        'txtTaishokuDateFrom
        '
        Me.txtTaishokuDateFrom.Day = 0
        Me.txtTaishokuDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuDateFrom.Era = ""
        Me.txtTaishokuDateFrom.EraNumber = 0
        Me.txtTaishokuDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuDateFrom.Location = New System.Drawing.Point(103, 128)
        Me.txtTaishokuDateFrom.Month = 0
        Me.txtTaishokuDateFrom.Name = "txtTaishokuDateFrom"
        Me.txtTaishokuDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtTaishokuDateFrom.TabIndex = 27
        Me.txtTaishokuDateFrom.Value = New Date(CType(0, Long))
        Me.txtTaishokuDateFrom.Year = 0
        '
        'txtTaishokuDateTo
        '
        Me.txtTaishokuDateTo.Day = 0
        Me.txtTaishokuDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuDateTo.Era = ""
        Me.txtTaishokuDateTo.EraNumber = 0
        Me.txtTaishokuDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuDateTo.Location = New System.Drawing.Point(316, 128)
        Me.txtTaishokuDateTo.Month = 0
        Me.txtTaishokuDateTo.Name = "txtTaishokuDateTo"
        Me.txtTaishokuDateTo.Size = New System.Drawing.Size(190, 20)
        Me.txtTaishokuDateTo.TabIndex = 28
        Me.txtTaishokuDateTo.Value = New Date(CType(0, Long))
        Me.txtTaishokuDateTo.Year = 0
        '
        'txtShoyoDateFrom
        '
        Me.txtShoyoDateFrom.Day = 0
        Me.txtShoyoDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtShoyoDateFrom.Era = ""
        Me.txtShoyoDateFrom.EraNumber = 0
        Me.txtShoyoDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoDateFrom.Location = New System.Drawing.Point(103, 61)
        Me.txtShoyoDateFrom.Month = 0
        Me.txtShoyoDateFrom.Name = "txtShoyoDateFrom"
        Me.txtShoyoDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtShoyoDateFrom.TabIndex = 19
        Me.txtShoyoDateFrom.Value = New Date(CType(0, Long))
        Me.txtShoyoDateFrom.Year = 0
        '
        'txtShoyoDateTo
        '
        Me.txtShoyoDateTo.Day = 0
        Me.txtShoyoDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtShoyoDateTo.Era = ""
        Me.txtShoyoDateTo.EraNumber = 0
        Me.txtShoyoDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoDateTo.Location = New System.Drawing.Point(316, 61)
        Me.txtShoyoDateTo.Month = 0
        Me.txtShoyoDateTo.Name = "txtShoyoDateTo"
        Me.txtShoyoDateTo.Size = New System.Drawing.Size(190, 20)
        Me.txtShoyoDateTo.TabIndex = 20
        Me.txtShoyoDateTo.Value = New Date(CType(0, Long))
        Me.txtShoyoDateTo.Year = 0
        '
        'txtKyuyoDateFrom
        '
        Me.txtKyuyoDateFrom.Day = 0
        Me.txtKyuyoDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtKyuyoDateFrom.Era = ""
        Me.txtKyuyoDateFrom.EraNumber = 0
        Me.txtKyuyoDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoDateFrom.Location = New System.Drawing.Point(103, 28)
        Me.txtKyuyoDateFrom.Month = 0
        Me.txtKyuyoDateFrom.Name = "txtKyuyoDateFrom"
        Me.txtKyuyoDateFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtKyuyoDateFrom.TabIndex = 14
        Me.txtKyuyoDateFrom.Value = New Date(CType(0, Long))
        Me.txtKyuyoDateFrom.Year = 0
        '
        'txtKyuyoDateTo
        '
        Me.txtKyuyoDateTo.Day = 0
        Me.txtKyuyoDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtKyuyoDateTo.Era = ""
        Me.txtKyuyoDateTo.EraNumber = 0
        Me.txtKyuyoDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoDateTo.Location = New System.Drawing.Point(316, 28)
        Me.txtKyuyoDateTo.Month = 0
        Me.txtKyuyoDateTo.Name = "txtKyuyoDateTo"
        Me.txtKyuyoDateTo.Size = New System.Drawing.Size(190, 20)
        Me.txtKyuyoDateTo.TabIndex = 15
        Me.txtKyuyoDateTo.Value = New Date(CType(0, Long))
        Me.txtKyuyoDateTo.Year = 0
        '
        'JalnorexLine51
        '
        Me.JalnorexLine51.LineType = Framework.UI.JalnorexLine.LineTypes.Perpendicular
        Me.JalnorexLine51.LineWidth = 2
        Me.JalnorexLine51.Location = New System.Drawing.Point(300, 218)
        Me.JalnorexLine51.Name = "JalnorexLine51"
        Me.JalnorexLine51.Size = New System.Drawing.Size(2, 34)
        Me.JalnorexLine51.TabIndex = 591
        Me.JalnorexLine51.TabStop = False
        '
        'lblYakuinShoyo3
        '
        Me.lblYakuinShoyo3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyo3.JustifyFull = True
        Me.lblYakuinShoyo3.Location = New System.Drawing.Point(296, 196)
        Me.lblYakuinShoyo3.Name = "lblYakuinShoyo3"
        Me.lblYakuinShoyo3.Size = New System.Drawing.Size(20, 16)
        Me.lblYakuinShoyo3.TabIndex = 588
        Me.lblYakuinShoyo3.Text = "～"
        '
        'lblZeiri4
        '
        Me.lblZeiri4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri4.JustifyFull = True
        Me.lblZeiri4.Location = New System.Drawing.Point(296, 163)
        Me.lblZeiri4.Name = "lblZeiri4"
        Me.lblZeiri4.Size = New System.Drawing.Size(20, 16)
        Me.lblZeiri4.TabIndex = 585
        Me.lblZeiri4.Text = "～"
        '
        'lblTaishokuShikyu3
        '
        Me.lblTaishokuShikyu3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTaishokuShikyu3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuShikyu3.JustifyFull = True
        Me.lblTaishokuShikyu3.Location = New System.Drawing.Point(296, 131)
        Me.lblTaishokuShikyu3.Name = "lblTaishokuShikyu3"
        Me.lblTaishokuShikyu3.Size = New System.Drawing.Size(20, 16)
        Me.lblTaishokuShikyu3.TabIndex = 582
        Me.lblTaishokuShikyu3.Text = "～"
        '
        'lblShoyo3
        '
        Me.lblShoyo3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShoyo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyo3.JustifyFull = True
        Me.lblShoyo3.Location = New System.Drawing.Point(296, 64)
        Me.lblShoyo3.Name = "lblShoyo3"
        Me.lblShoyo3.Size = New System.Drawing.Size(20, 16)
        Me.lblShoyo3.TabIndex = 579
        Me.lblShoyo3.Text = "～"
        '
        'lblBokyuKyuyo3
        '
        Me.lblBokyuKyuyo3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblBokyuKyuyo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBokyuKyuyo3.JustifyFull = True
        Me.lblBokyuKyuyo3.Location = New System.Drawing.Point(296, 32)
        Me.lblBokyuKyuyo3.Name = "lblBokyuKyuyo3"
        Me.lblBokyuKyuyo3.Size = New System.Drawing.Size(20, 16)
        Me.lblBokyuKyuyo3.TabIndex = 578
        Me.lblBokyuKyuyo3.Text = "～"
        '
        'txtKyuyoShikyu
        '
        Me.txtKyuyoShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKyuyoShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoShikyu.Location = New System.Drawing.Point(591, 28)
        Me.txtKyuyoShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKyuyoShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKyuyoShikyu.Name = "txtKyuyoShikyu"
        Me.txtKyuyoShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtKyuyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtKyuyoShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyu.TabIndex = 17
        Me.txtKyuyoShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyu.Value = Nothing
        '
        'txtShoyoShikyu
        '
        Me.txtShoyoShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoShikyu.Location = New System.Drawing.Point(591, 61)
        Me.txtShoyoShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShoyoShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShoyoShikyu.Name = "txtShoyoShikyu"
        Me.txtShoyoShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtShoyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtShoyoShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyu.TabIndex = 22
        Me.txtShoyoShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyu.Value = Nothing
        '
        'txtHiyatoiShikyu
        '
        Me.txtHiyatoiShikyu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtHiyatoiShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiShikyu.Location = New System.Drawing.Point(591, 94)
        Me.txtHiyatoiShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtHiyatoiShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtHiyatoiShikyu.Name = "txtHiyatoiShikyu"
        Me.txtHiyatoiShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtHiyatoiShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtHiyatoiShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiShikyu.TabIndex = 25
        Me.txtHiyatoiShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHiyatoiShikyu.Value = Nothing
        '
        'txtKyuyoZei
        '
        Me.txtKyuyoZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoZei.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtKyuyoZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuyoZei.Location = New System.Drawing.Point(726, 28)
        Me.txtKyuyoZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKyuyoZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKyuyoZei.Name = "txtKyuyoZei"
        Me.txtKyuyoZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtKyuyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtKyuyoZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoZei.TabIndex = 18
        Me.txtKyuyoZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoZei.Value = Nothing
        '
        'txtShoyoZei
        '
        Me.txtShoyoZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoZei.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShoyoZei.Location = New System.Drawing.Point(726, 61)
        Me.txtShoyoZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShoyoZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShoyoZei.Name = "txtShoyoZei"
        Me.txtShoyoZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtShoyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtShoyoZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoZei.TabIndex = 23
        Me.txtShoyoZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoZei.Value = Nothing
        '
        'txtYakuinShoyoJinin
        '
        Me.txtYakuinShoyoJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoJinin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtYakuinShoyoJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoJinin.Location = New System.Drawing.Point(514, 193)
        Me.txtYakuinShoyoJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtYakuinShoyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakuinShoyoJinin.Name = "txtYakuinShoyoJinin"
        Me.txtYakuinShoyoJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtYakuinShoyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtYakuinShoyoJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoJinin.TabIndex = 39
        Me.txtYakuinShoyoJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYakuinShoyoJinin.Value = Nothing
        '
        'txtZeiriJinin
        '
        Me.txtZeiriJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriJinin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtZeiriJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtZeiriJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtZeiriJinin.Location = New System.Drawing.Point(514, 160)
        Me.txtZeiriJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtZeiriJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZeiriJinin.Name = "txtZeiriJinin"
        Me.txtZeiriJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtZeiriJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtZeiriJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriJinin.TabIndex = 34
        Me.txtZeiriJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZeiriJinin.Value = Nothing
        '
        'txtTaishokuJinin
        '
        Me.txtTaishokuJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuJinin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtTaishokuJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtTaishokuJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtTaishokuJinin.Location = New System.Drawing.Point(514, 127)
        Me.txtTaishokuJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtTaishokuJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtTaishokuJinin.Name = "txtTaishokuJinin"
        Me.txtTaishokuJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtTaishokuJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtTaishokuJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuJinin.TabIndex = 29
        Me.txtTaishokuJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTaishokuJinin.Value = Nothing
        '
        'txtHiyatoiJinin
        '
        Me.txtHiyatoiJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiJinin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtHiyatoiJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtHiyatoiJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtHiyatoiJinin.Location = New System.Drawing.Point(514, 94)
        Me.txtHiyatoiJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtHiyatoiJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiyatoiJinin.Name = "txtHiyatoiJinin"
        Me.txtHiyatoiJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtHiyatoiJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtHiyatoiJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiJinin.TabIndex = 24
        Me.txtHiyatoiJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHiyatoiJinin.Value = Nothing
        '
        'txtShoyoJinin
        '
        Me.txtShoyoJinin.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoJinin.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtShoyoJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyoJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtShoyoJinin.Location = New System.Drawing.Point(514, 61)
        Me.txtShoyoJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtShoyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoJinin.Name = "txtShoyoJinin"
        Me.txtShoyoJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PriorControl})
        Me.txtShoyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtShoyoJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoJinin.TabIndex = 21

    End Sub

#End Region

End Class
